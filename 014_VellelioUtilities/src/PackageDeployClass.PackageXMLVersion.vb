' Reads the version stored in a package's VellelioPackage.xml, from a folder or from the copy
' inside a zipped package, and builds or parses the per-package XML file name used for updates.
' The main GetVersionVellelioPackageXML overload also compares the newest .exe or .dll write time
' in the folder with that version and, after asking, can rewrite the XML with a later version.
' Deploy calls it before uploading anything and stops when it returns an empty string. The
' compressed variant extracts the XML next to the zip, reads it through the two-argument overload
' and then deletes the extracted file. An empty string means a missing file or a user cancel in
' the main overload, and a missing file in the two-argument one.
Partial Public Class PackageDeployClass

    Public Shared Function SetVellelioPackageXMLForUpdateFileName(ByVal packageName As String) As String
        ' E.g. "Pkg" gives "Pkg_VellelioPackage.xml". GetPackageName reverses this.
        Return packageName & "_" & FileNameVellelioPackageXML
    End Function

    Public Const FileNameVellelioPackageXML As String = "VellelioPackage.xml"
    ''' <summary>
    ''' The suffix that UpdateDatabase names in its error messages; its file search uses the same
    ''' text as a literal.
    ''' </summary>
    Public Const FileNameProgramVersioneDBUpdateSuffix As String = ".VersioneDBUpdate.exe"

    ''' <summary>
    ''' Deploy uploads subfolders recursively only for the package with this exact name.
    ''' </summary>
    Public Const PackageNameCompleteSetup2015 As String = "Vellelio_2015.Installazioni.CompleteSetup"

    Public Shared Function GetVersionVellelioPackageXML(ByVal packagePathProvenienza As String, ByVal exitOnError As Boolean, ByVal exitIfExistNewerFile As Boolean, Optional ByVal checkNewerFileAndUpdateVersionOnVellelioPackageXML As Boolean = True) As String
        Dim Dataset As New Vellelio.Configuration.VellelioPackage
        Dim FileName As String = IO.Path.Combine(packagePathProvenienza, FileNameVellelioPackageXML)
        If IO.File.Exists(FileName) = False Then
            Dim strMessage As String = Shortcut.Traduci("Non è stato trovato il file 'VellelioPackage.xml' nella directory") & Shortcut.TraApici(packagePathProvenienza, , , True)
            If exitOnError = True Then
                MsgBox_Fatto.Error(Nothing, strMessage)
            Else
                MsgBox_Fatto.Warning(Nothing, strMessage)
                Return ""
            End If
        End If
        Dataset.ReadXml(FileName)
        ' The XML must hold at least one package row, and only the first row of the first table is
        ' used.
        Dim packageVersion As String = Dataset.Tables(0).Rows(0).Item("Version").ToString()
        Dim packageRow As Configuration.VellelioPackage.PackageRow = CType(Dataset.Tables(0).Rows(0), Configuration.VellelioPackage.PackageRow)

        If checkNewerFileAndUpdateVersionOnVellelioPackageXML Then

            ' If the folder has no .exe or .dll, this floor value is never replaced.
            Dim fileDateModify As Date = New Date(1900, 1, 1)
            Dim fileDateModifyNewer As Date = New Date(1900, 1, 1)
            Dim files() As String = IO.Directory.GetFiles(packagePathProvenienza, "*.exe")
            For cont As Integer = 0 To files.Length - 1
                fileDateModify = IO.File.GetLastWriteTime(files(cont))
                If fileDateModifyNewer < fileDateModify Then
                    fileDateModifyNewer = fileDateModify
                End If
            Next
            files = IO.Directory.GetFiles(packagePathProvenienza, "*.dll")
            For cont As Integer = 0 To files.Length - 1
                fileDateModify = IO.File.GetLastWriteTime(files(cont))
                If fileDateModifyNewer < fileDateModify Then
                    fileDateModifyNewer = fileDateModify
                End If
            Next

            Try
                ' The version text has dots turned into colons so CDate can parse it as a time.
                ' For example, a version that converts to 10:00 and a newest file written at 10:05
                ' the same day gives 10:03 > 10:00, so the user is asked. A newest file at 10:01
                ' gives 09:59, so nothing happens. If the version cannot be converted, the
                ' exception is caught and the version from the file is returned unchanged.
                If fileDateModifyNewer.AddMinutes(-2) > CDate(packageVersion.Replace(".", ":")) Then
                    MsgBox_Fatto.AutoSize = True
                    If exitIfExistNewerFile Then
                        MsgBox_Fatto.Warning(Nothing, Shortcut.Traduci("Sono stati rilevati dei file con data di creazione successiva alla versione del package.") & Shortcut.CrLfDoppio & _
                                              Shortcut.Traduci("Ricompilare il package e riprovare.") _
                                              )
                        Return ""
                    Else
                        ' Yes rewrites the version, Abort cancels with an empty result, and any
                        ' other answer keeps the version read from the file.
                        Dim result As Windows.Forms.DialogResult = MsgBox_Fatto.Question(Nothing, Shortcut.Traduci("Sono stati rilevati dei file con data di creazione successiva alla versione del package.") & Shortcut.CrLf & _
                                                                            Shortcut.Traduci("Aggiornare la versione del package a questa data?"), _
                                                                            MsgBox_Fatto.QuestionBoxDefaultButton.Yes, True _
                                                                            )
                        If result = Windows.Forms.DialogResult.Yes Then
                            ' The stored version becomes the newest file time plus two minutes, so
                            ' a file at 10:05 gives 10:07. A later check then gives 10:03 > 10:07,
                            ' which is false, and the same files do not trigger the prompt again.
                            fileDateModifyNewer = fileDateModifyNewer.AddMinutes(2)
                            packageRow.Version = fileDateModifyNewer.ToString()
                            Dataset.WriteXml(FileName)
                            packageVersion = fileDateModifyNewer.ToString()

                        ElseIf result = Windows.Forms.DialogResult.Abort Then
                            Return ""
                        End If
                    End If
                End If
            Catch ex As Exception

            End Try
        End If

        Return packageVersion
    End Function

    ''' <summary>
    ''' Plain read with no prompts and no file-date check; it returns an empty string when the file
    ''' is missing.
    ''' </summary>
    Public Shared Function GetVersionVellelioPackageXML(ByVal directory As String, ByVal fileNamePackageXML As String) As String
        Dim Dataset As New Configuration.VellelioPackage
        Dim FileName As String = IO.Path.Combine(directory, fileNamePackageXML)
        If IO.File.Exists(FileName) = False Then
            Return ""
        End If
        Dataset.ReadXml(FileName)
        Return Dataset.Tables(0).Rows(0).Item("Version").ToString()
    End Function

    Public Shared Function GetVersionVellelioPackageXMLCompressed(ByVal directory As String, ByVal package As String) As String
        Dim zipFileName As String = package & ".zip"
        Dim pathZipFile As String = IO.Path.Combine(directory, zipFileName)
        ' The XML is extracted into the same directory that holds the zip. On failure, the
        ' readable constant is returned in place of a version so callers can display it.
        If DatabaseBackupAndRestoreClass.UnzipSingleFile(pathZipFile, directory, PackageDeployClass.FileNameVellelioPackageXML, False) = False Then
            Return VersionPackageExtractionError
        End If
        Dim version As String = GetVersionVellelioPackageXML(directory, PackageDeployClass.FileNameVellelioPackageXML)
        Dim pathVellelioPackage As String = IO.Path.Combine(directory, PackageDeployClass.FileNameVellelioPackageXML)
        ' Any VellelioPackage.xml at this path is deleted, including one that existed before
        ' extraction.
        If IO.File.Exists(pathVellelioPackage) Then
            IO.File.Delete(pathVellelioPackage)
        End If
        Return version
    End Function

    Public Shared Function GetPackageName(ByVal vellelioPackageXMLForUpdateFileName As String) As String
        ' Removes every occurrence of "_VellelioPackage.xml", not just a trailing one.
        Return vellelioPackageXMLForUpdateFileName.Replace("_" & FileNameVellelioPackageXML, "")
    End Function
End Class
