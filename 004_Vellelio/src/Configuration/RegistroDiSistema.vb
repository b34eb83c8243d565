' Wraps Windows registry access from Microsoft.Win32 in helpers that return True or False instead
' of throwing; most of them open a subkey under a given root, act on it and close it again, with
' some reporting the exception text through an optional errorMessage. The second half uses these
' helpers to add or remove an Explorer context-menu verb under HKEY_CLASSES_ROOT. Install always
' runs a silent uninstall first, then writes the verb's menu text and its Command line. The
' all-files-and-folders wrappers handle the "*" key and then the "Directory" key, stopping at the
' first failure.
Imports System.IO
Imports System.Reflection
Imports Microsoft.Win32
Imports System.ComponentModel
Imports Vellelio.Util

Namespace Configuration
Public Class RegistroDiSistema

    'Inizio funzioni generiche

    Public ReadOnly Property HKeyLocalMachine() As RegistryKey
        Get
            ' Each root property returns one of the predefined keys from Microsoft.Win32.Registry,
            ' ready to be passed as ParentKey to the helpers below.
            Return Registry.LocalMachine
        End Get
    End Property

    Public ReadOnly Property HkeyClassesRoot() As RegistryKey
        Get
            Return Registry.ClassesRoot
        End Get
    End Property

    Public ReadOnly Property HKeyCurrentUser() As RegistryKey
        Get
            Return Registry.CurrentUser
        End Get
    End Property

    Public ReadOnly Property HKeyUsers() As RegistryKey
        Get
            Return Registry.Users
        End Get
    End Property

    Public ReadOnly Property HKeyCurrentConfig() As RegistryKey
        Get
            Return Registry.CurrentConfig
        End Get
    End Property

    Public ReadOnly Property HKeyDynData() As RegistryKey
        Get
            Return Registry.DynData
        End Get
    End Property

    ''' <summary>
    ''' Opens the key writable and falls back to CreateSubKey, which also creates any missing
    ''' intermediate keys. An empty ValueName writes the key's default value, which is how the
    ''' install method sets the menu text and command. Any failure returns False with the exception
    ''' text in errorMessage, and Finally closes the key on every path.
    ''' </summary>
    Public Function WriteValue(ParentKey As RegistryKey, SubKey As String, ValueName As String, Value As Object, Optional ByRef errorMessage As String = "") As Boolean
        Dim _SubKey As RegistryKey = Nothing
        Try
            ' Writable access is required here, because SetValue on a key opened read-only throws.
            _SubKey = ParentKey.OpenSubKey(SubKey, True)
            If _SubKey Is Nothing Then
                _SubKey = ParentKey.CreateSubKey(SubKey)
            End If
            _SubKey.SetValue(ValueName, Value)
            WriteValue = True
        Catch ex As Exception
            errorMessage = ex.Message
            WriteValue = False
        Finally
            If _SubKey IsNot Nothing Then _SubKey.Close()
        End Try
    End Function

    ''' <summary>
    ''' Opens read-only and throws internally on a missing key only to reach the Catch, so the
    ''' result is False and Value is left as it was. A missing value name is not an error: GetValue
    ''' yields Nothing and the result is still True.
    ''' </summary>
    Public Function ReadValue(ParentKey As RegistryKey, SubKey As String, ValueName As String, ByRef Value As Object) As Boolean
        Dim _SubKey As RegistryKey = Nothing
        Try
            _SubKey = ParentKey.OpenSubKey(SubKey)

            If _SubKey Is Nothing Then
                Throw New Exception("La Key del registro non esiste")
            End If

            Value = _SubKey.GetValue(ValueName)
            ReadValue = True
        Catch ex As Exception
            ReadValue = False
        Finally
            If _SubKey IsNot Nothing Then _SubKey.Close()
        End Try
    End Function

    ''' <summary>
    ''' A missing subkey returns False with errorMessage untouched. A missing value makes
    ''' RegistryKey.DeleteValue throw, so that case returns False with a message.
    ''' </summary>
    Public Function DeleteValue(ParentKey As RegistryKey, SubKey As String, ValueName As String, Optional ByRef errorMessage As String = "") As Boolean
        Dim _SubKey As RegistryKey = Nothing
        Try
            _SubKey = ParentKey.OpenSubKey(SubKey, True)
            If Not _SubKey Is Nothing Then
                _SubKey.DeleteValue(ValueName)
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            errorMessage = ex.Message
            Return False
        Finally
            If _SubKey IsNot Nothing Then _SubKey.Close()
        End Try
    End Function

    ''' <summary>
    ''' Passing False for throwOnMissingSubKey makes deleting an absent key succeed, which lets a
    ''' first install run its preliminary uninstall without error. A key that still has child keys
    ''' makes the call throw, which is why the uninstall method deletes Command before its parent.
    ''' </summary>
    Public Function DeleteSubKey(ParentKey As RegistryKey, SubKey As String, Optional ByRef errorMessage As String = "") As Boolean
        Try
            ParentKey.DeleteSubKey(SubKey, False)
            Return True
        Catch ex As Exception
            errorMessage = ex.Message
            Return False
        End Try
    End Function

    ''' <summary>
    ''' CreateSubKey opens the key if it already exists, so the call succeeds either way. The Using
    ''' block closes the returned handle at once, because only the key's existence matters here.
    ''' </summary>
    Public Function CreateSubKey(ParentKey As RegistryKey, SubKey As String, Optional ByRef errorMessage As String = "") As Boolean
        Try
            Using _NewKey As RegistryKey = ParentKey.CreateSubKey(SubKey)
            End Using
            Return True
        Catch ex As Exception
            errorMessage = ex.Message
            Return False
        End Try
    End Function

    ''' <summary>
    ''' On False, strSubKeys keeps whatever the caller passed in.
    ''' </summary>
    Public Function GetAllSubKeys(ParentKey As RegistryKey, SubKey As String, ByRef strSubKeys As String()) As Boolean
        Dim _SubKey As RegistryKey
        Try
            _SubKey = ParentKey.OpenSubKey(SubKey)
            If _SubKey IsNot Nothing Then
                strSubKeys = _SubKey.GetSubKeyNames()
                _SubKey.Close()
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Returns the value names of the key. If the key has a default value set, it appears in the
    ''' list as an empty name.
    ''' </summary>
    Public Function GetAllSubValues(ParentKey As RegistryKey, SubKey As String, ByRef strSubValues As String()) As Boolean

        Dim _SubKey As RegistryKey

        Try
            _SubKey = ParentKey.OpenSubKey(SubKey)
            If _SubKey IsNot Nothing Then
                strSubValues = _SubKey.GetValueNames()
                _SubKey.Close()
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Scans the supplied names for nameForComparison, reads that value through ReadValue and
    ''' upper-cases its text before comparing. As a result, valueForComparison is expected in upper
    ''' case: a stored "yes" matches "YES". ReadValue's result is ignored, and a failed read leaves
    ''' value unchanged.
    ''' </summary>
    Public Function IsValueCorrect(ParentKey As RegistryKey, SubKey As String, strSubValues As String(), nameForComparison As String, valueForComparison As String) As Boolean
        Dim value As Object = Nothing
        For i As Integer = 0 To strSubValues.Length - 1
            If strSubValues(i) = nameForComparison Then
                ReadValue(ParentKey, SubKey, strSubValues(i), value)
                If value IsNot Nothing AndAlso value.ToString.ToUpper() = valueForComparison Then
                    Return True
                End If
            End If
        Next
        Return False
    End Function

    'Fine funzioni generiche
    'Inizio specifico

    Public Enum ExplorerExtensionTypeEnum
        ''' <summary>
        ''' The Description attributes carry the user-facing labels for each kind of extension.
        ''' </summary>
        <Description("Tutti i file")> AllFileTypes
        <Description("Tutte le cartelle")> AllDirectory
        <Description("File PDF con Acrobat DC")> AcrobatDC
        <Description("Altro tipo di file")> Other
    End Enum

    Public Enum ExplorerExtensionSubKeyEnum
        ''' <summary>
        ''' Here the Description attributes hold the literal HKEY_CLASSES_ROOT key names, read back
        ''' through FdEnum.GetDescription: "*" covers every file and "Directory" covers folders.
        ''' Other has no entry, so any other type's key name is passed in as a plain string.
        ''' </summary>
        <Description("*")> AllFileTypes
        <Description("Directory")> AllDirectory
        <Description("AcroExch.Document.DC")> AcrobatDC
    End Enum

    ''' <summary>
    ''' The Directory verb is installed only if the "*" install succeeded. Each single install shows
    ''' its own message box, so a full success shows two boxes.
    ''' </summary>
    Public Function ExplorerExtensionAllFileTypesAndDirectoryInstall(programToOpenPathEFile As String, description As String, Optional parameterPassedAfterFileName As String = "") As Boolean

        Dim ris As Boolean

        'Tutte i file e cartelle
        ris = ExplorerExtensionSingleFileTypeInstall(programToOpenPathEFile, FdEnum.GetDescription(GetType(ExplorerExtensionSubKeyEnum), ExplorerExtensionSubKeyEnum.AllFileTypes), description, parameterPassedAfterFileName)
        If ris Then ris = ExplorerExtensionSingleFileTypeInstall(programToOpenPathEFile, FdEnum.GetDescription(GetType(ExplorerExtensionSubKeyEnum), ExplorerExtensionSubKeyEnum.AllDirectory), description, parameterPassedAfterFileName)

        Return ris

    End Function

    ''' <summary>
    ''' Mirrors the install pair: Directory is removed only after "*" was removed successfully, and
    ''' silentMode is passed through to both calls.
    ''' </summary>
    Public Function ExplorerExtensionAllFileTypesAndDirectoryUninstall(description As String, silentMode As Boolean) As Boolean

        Dim ris As Boolean

        'Tutte i file e cartelle
        ris = ExplorerExtensionSingleFileTypeUninstall(FdEnum.GetDescription(GetType(ExplorerExtensionSubKeyEnum), ExplorerExtensionSubKeyEnum.AllFileTypes), description, silentMode)
        If ris Then ris = ExplorerExtensionSingleFileTypeUninstall(FdEnum.GetDescription(GetType(ExplorerExtensionSubKeyEnum), ExplorerExtensionSubKeyEnum.AllDirectory), description, silentMode)

        Return ris

    End Function

    ''' <summary>
    ''' Removes the verb key and its Command child, then reports the outcome to the user. Success
    ''' messages honour silentMode, but error boxes are shown even in silent mode.
    ''' </summary>
    Public Function ExplorerExtensionSingleFileTypeUninstall(fileTypeSubKey As String, description As String, silentMode As Boolean) As Boolean

        Dim ris As Boolean = True
        Dim errorMessage As String = ""
        Dim message As String

        Try

            ' Returns before touching the registry, so no outcome message follows this error box.
            If description = "" Then
                MsgBox_Fatto.Error(Nothing, Traduci("Non è stato indicata la descrizione dell'estensione di Esplora Risorse."), False)
                Return False
            End If

            Dim subKey As String = fileTypeSubKey & "\shell\"
            ' "*" and "Directory" get the verb key shell\description\, and every other type gets
            ' shell\Vellelio\. For example, "*" gives "*\shell\description\" and
            ' "AcroExch.Document.DC" gives "AcroExch.Document.DC\shell\Vellelio\". Install and
            ' uninstall must build the same path.
            If fileTypeSubKey <> FdEnum.GetDescription(GetType(ExplorerExtensionSubKeyEnum), ExplorerExtensionSubKeyEnum.AllFileTypes) And fileTypeSubKey <> FdEnum.GetDescription(GetType(ExplorerExtensionSubKeyEnum), ExplorerExtensionSubKeyEnum.AllDirectory) Then
                subKey &= "Vellelio\"
            Else
                subKey &= "description\"
            End If

            'Tutte i file e cartelle
            ris = DeleteSubKey(Registry.ClassesRoot, subKey & "\Command", errorMessage)
            If ris Then ris = DeleteSubKey(Registry.ClassesRoot, subKey, errorMessage)

        Catch ex As Exception
            ' Appends the exception to any message already set by the helpers, so both appear in
            ' the error box.
            errorMessage &= CrLfDoppio() & ex.Message
            ris = False
        End Try

        'Messaggio all'utente
        Dim strType As String = ""
        ' For any key other than "*" or "Directory", strType stays empty and the message ends at
        ' the "di Esplora Risorse " text.
        If fileTypeSubKey = FdEnum.GetDescription(GetType(ExplorerExtensionSubKeyEnum), ExplorerExtensionSubKeyEnum.AllFileTypes) Then strType = "per tutti i tipi di file"
        If fileTypeSubKey = FdEnum.GetDescription(GetType(ExplorerExtensionSubKeyEnum), ExplorerExtensionSubKeyEnum.AllDirectory) Then strType = "per tutte le cartelle"
        If ris Then
            If Not silentMode Then
                message = Traduci("Estensione") & CrLf() & TraApici(description, "'", "'", True) & CrLf() & Traduci("di Esplora Risorse ")
                message &= strType
                message &= CrLf() & "eliminata correttamente"
                MsgBox_Fatto.AutoSize = True
                MsgBox_Fatto.Information(Nothing, message)
            End If
        Else
            message = Traduci("Errore nell'eliminazione dell'estensione") & CrLf() & TraApici(description, "'", "'", True) & CrLf() & Traduci("di Esplora Risorse ")
            message &= strType
            message &= CrLfDoppio() & errorMessage
            message &= CrLfDoppio() & Traduci("Provare ad eseguire il programma come amministratore")
            MsgBox_Fatto.AutoSize = True
            MsgBox_Fatto.Error(Nothing, message, False)
        End If

        Return ris

    End Function

    ''' <summary>
    ''' Validates the inputs, checks that the program file exists, removes any previous verb
    ''' silently, then writes the menu text and the command line. Every outcome after validation is
    ''' reported through the same message block as uninstall.
    ''' </summary>
    Public Function ExplorerExtensionSingleFileTypeInstall(programToOpenPathEFile As String, fileTypeSubKey As String, description As String, Optional parameterPassedAfterFileName As String = "", Optional silentMode As Boolean = False) As Boolean

        Dim ris As Boolean = True
        Dim errorMessage As String = ""
        Dim message As String
        Dim assemblyPath As String = System.Reflection.Assembly.GetExecutingAssembly().Location.ToString

        Try

            If programToOpenPathEFile = "" Then
                MsgBox_Fatto.Error(Nothing, Traduci("Non è stato indicato il programma al quale associare l'estensione di Esplora Risorse."), False)
                Return False
            End If

            If description = "" Then
                MsgBox_Fatto.Error(Nothing, Traduci("Non è stato indicata la descrizione dell'estensione di Esplora Risorse."), False)
                Return False
            End If

            ' A missing program file skips the registry entirely and builds a not-found message
            ' from the file name and folder.
            If File.Exists(programToOpenPathEFile) Then

                ' Clearing the old entry first means a changed program or parameter replaces the
                ' stale command. If that uninstall fails, it shows its own error box, nothing is
                ' written, and the error box below follows as well.
                ris = ExplorerExtensionSingleFileTypeUninstall(fileTypeSubKey, description, True)
                If ris Then

                    Dim subKey As String = fileTypeSubKey & "\shell\"
                    If fileTypeSubKey <> FdEnum.GetDescription(GetType(ExplorerExtensionSubKeyEnum), ExplorerExtensionSubKeyEnum.AllFileTypes) And fileTypeSubKey <> FdEnum.GetDescription(GetType(ExplorerExtensionSubKeyEnum), ExplorerExtensionSubKeyEnum.AllDirectory) Then
                        subKey &= "Vellelio\"
                    Else
                        subKey &= "description\"
                    End If

                    ' The verb key's default value is the text Explorer shows in the context menu.
                    ris = WriteValue(Registry.ClassesRoot, subKey, "", description, errorMessage)
                    If ris Then
                        If parameterPassedAfterFileName = "" Then
                            ' Quotes both the program and the item placeholder so that paths with
                            ' spaces survive. For example, C:\App\x.exe gives "C:\App\x.exe" "%1",
                            ' and Explorer substitutes the clicked item's path for %1.
                            ris = WriteValue(Registry.ClassesRoot, subKey & "\Command", "", """" & programToOpenPathEFile & """ ""%1""", errorMessage)
                        Else
                            ' Extra arguments follow the quoted item unquoted; for example, -v
                            ' gives "C:\App\x.exe" "%1" -v.
                            ris = WriteValue(Registry.ClassesRoot, subKey & "\Command", "", """" & programToOpenPathEFile & """ ""%1"" " & parameterPassedAfterFileName, errorMessage)
                        End If
                    End If

                End If

            Else
                errorMessage = Traduci("Il programma") & TraApici(Path.GetFileName(programToOpenPathEFile), "'", "'", True) & CrLf() & Traduci("non è stato trovato nella cartella") & " " & Path.GetDirectoryName(programToOpenPathEFile)
                ris = False
            End If

        Catch ex As Exception
            errorMessage &= CrLfDoppio() & ex.Message
            ris = False
        End Try

        'Messaggio all'utente
        Dim strType As String = ""
        If fileTypeSubKey = FdEnum.GetDescription(GetType(ExplorerExtensionSubKeyEnum), ExplorerExtensionSubKeyEnum.AllFileTypes) Then strType = "per tutti i tipi di file"
        If fileTypeSubKey = FdEnum.GetDescription(GetType(ExplorerExtensionSubKeyEnum), ExplorerExtensionSubKeyEnum.AllDirectory) Then strType = "per tutte le cartelle"
        ' The success box is skipped only in silent mode, while failures always show an error box
        ' that suggests running as administrator.
        If ris Then
            If Not silentMode Then
                message = Traduci("Estensione") & CrLf() & TraApici(description, "'", "'", True) & CrLf() & Traduci("di Esplora Risorse ")
                message &= strType
                message &= CrLf() & "creata correttamente"
                MsgBox_Fatto.AutoSize = True
                MsgBox_Fatto.Information(Nothing, message)
            End If
        Else
            message = Traduci("Errore nella creazione dell'estensione") & CrLf() & TraApici(description, "'", "'", True) & CrLf() & Traduci("di Esplora Risorse ")
            message &= strType
            message &= CrLfDoppio() & errorMessage
            message &= CrLfDoppio() & Traduci("Provare ad eseguire il programma come amministratore")
            MsgBox_Fatto.AutoSize = True
            MsgBox_Fatto.Error(Nothing, message, False)
        End If

        Return ris

    End Function

End Class
End Namespace
