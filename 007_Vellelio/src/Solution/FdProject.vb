' Edits VB project files, which use the XML layout with VisualBasic/Build and VisualBasic/Files
' sections, and runs command-line tools against them. Each Add, Set and Get method loads the whole
' project into an XmlDocument, reads or changes nodes found through the XPath constants, and saves
' the file again where needed. CommandLineBuild turns the References, Imports and included .vb
' files into vbc.exe arguments, and CommandLineGenerateDataset builds an Xsd.exe call. Both hand
' off to CommandLineProcessExecute, which runs the tool and collects its console output into a
' shared StringBuilder. The two error properties expose that text from the most recent run.
Imports Vellelio.Env
Imports Vellelio.IO
Imports System.IO
Imports Vellelio.Solution.FdSolution
Imports System.Text
Imports System.Xml

Namespace Solution
Public MustInherit Class FdProject

    ''' <summary>
    ''' These paths are evaluated against the project's document element. Each section is expected
    ''' to exist, because the SelectSingleNode results are used without a Nothing check.
    ''' </summary>
    Public Const XmlPathReferences As String = "VisualBasic/Build/References"
    Public Const XmlPathBuildSettings As String = "VisualBasic/Build/Settings"
    Public Const XmlPathImports As String = "VisualBasic/Build/Imports"

    ''' <summary>
    ''' Used both to register new source files and to pick the files passed to the compiler.
    ''' </summary>
    Private Const XmlPathFilesInclude As String = "VisualBasic/Files/Include"

    Private Const SchemaGeneratorFileName As String = "Xsd.exe"

    'Vbc.exe -> Visual Basic .NET Command Line Compiler
    Private Const CommandLineBuildCommand As String = "vbc.exe"
    ''' <summary>
    ''' Each build run replaces this with a fresh builder, and so does the early exit on a COM
    ''' reference, so it holds only the latest run's output. It stays Nothing, and the property
    ''' returns an empty string, until the first run.
    ''' </summary>
    Private Shared _commandLineBuildErrors As StringBuilder
    Private Shared _CommandLineGenerateDSErrors As StringBuilder


    Public Shared ReadOnly Property CommandLineBuildErrors() As String
        Get

            If _commandLineBuildErrors Is Nothing = False Then
                Return _commandLineBuildErrors.ToString
            End If

            Return String.Empty

        End Get
    End Property

    Public Shared ReadOnly Property CommandLineGenerateDatasetErrors() As String
        Get
            If _CommandLineGenerateDSErrors Is Nothing = False Then
                Return _CommandLineGenerateDSErrors.ToString
            End If

            Return String.Empty
        End Get
    End Property

    ''' <summary>Aggiunge un Riferimento ad un progetto.</summary>
    ''' <remarks>Il progetto deve essere chiuso.</remarks>
    Public Shared Sub AddReference(ByVal projectFullName As String, _
                                   ByVal assemblyFullName As String, _
                                   Optional ByVal copyLocal As Boolean = True)

        Const HintPath As String = "HintPath"
        Const PrivateAttribute As String = "Private"

        Dim xmlVbProj As New XmlDocument
        Dim isReference As Boolean
        Dim xmlReference As XmlNode
        Dim xmlReferences As XmlNodeList
        Dim xmlElementReference As XmlElement
        Dim directory As String
        Dim fileName As String

        directory = Path.GetDirectoryName(assemblyFullName)
        fileName = Path.GetFileName(assemblyFullName)

        ' Only an existing file with a .vbproj extension, compared without regard to case, is
        ' edited; anything else raises ApplicationException.
        If File.Exists(projectFullName) = True AndAlso _
           String.Compare(Path.GetExtension(projectFullName), _
                          "." & FdIO.FileExtension.vbproj.ToString, True) = 0 Then
            ' With no resolver, Load does not fetch external DTDs or entities that the project
            ' file refers to.
            xmlVbProj.XmlResolver = Nothing
            xmlVbProj.Load(projectFullName)
            xmlReferences = xmlVbProj.DocumentElement.SelectSingleNode(XmlPathReferences).ChildNodes

            For Each xmlReference In xmlReferences
                ' References are matched by Name against the assembly file name without extension,
                ' ignoring case; for C:\libs\Foo.Bar.dll the key is Foo.Bar.
                If String.Compare(xmlReference.Attributes("Name").Value, _
                                  Path.GetFileNameWithoutExtension(fileName), _
                                  True) = 0 Then
                    ' A matched reference has its HintPath repointed only if it already had one,
                    ' while Private is written every time as True or False from copyLocal.
                    If xmlReference.Attributes(HintPath) Is Nothing = False Then
                        xmlReference.Attributes(HintPath).Value = assemblyFullName
                    End If
                    CType(xmlReference, XmlElement).SetAttribute(PrivateAttribute, copyLocal.ToString)
                    isReference = True
                    Exit For
                End If
            Next

            ' When nothing matches, a new Reference is appended with Name and AssemblyName both
            ' set to the bare file name and HintPath set to the full path.
            If isReference = False Then

                xmlElementReference = xmlVbProj.CreateElement("Reference")
                xmlElementReference.SetAttribute("Name", Path.GetFileNameWithoutExtension(fileName))
                xmlElementReference.SetAttribute("AssemblyName", Path.GetFileNameWithoutExtension(fileName))
                xmlElementReference.SetAttribute("HintPath", assemblyFullName)
                xmlElementReference.SetAttribute("Private", copyLocal.ToString)
                xmlVbProj.DocumentElement.SelectSingleNode(XmlPathReferences).AppendChild(xmlElementReference)

            End If
            xmlVbProj.Save(projectFullName)

        Else
            Throw New ApplicationException(String.Format("Attenzione! Il file {0} non esiste o non è un progetto.", projectFullName))
        End If
    End Sub

    ''' <summary>
    ''' Adds one existing .vb file to Files/Include using the caller's XmlDocument. The document is
    ''' reloaded from disk on every call, so in a loop each call sees what the previous calls saved.
    ''' </summary>
    Private Shared Sub AddClassLibraryItem(ByVal projectFullName As String, _
                                           ByVal itemFullName As String, _
                                           ByVal xmlVbProj As XmlDocument)

        Dim projectDirectory As String
        Dim itemDirectory As String
        Dim itemFileName As String
        Dim xmlElementFile As XmlElement

        If File.Exists(projectFullName) AndAlso _
           String.Compare(Path.GetExtension(projectFullName), _
                          "." & FdIO.FileExtension.vbproj.ToString, True) = 0 Then
            If File.Exists(itemFullName) AndAlso String.Compare(Path.GetExtension(itemFullName), _
                                                                "." & FdIO.FileExtension.vb.ToString, True) = 0 Then

                projectDirectory = Path.GetDirectoryName(projectFullName)
                itemFileName = Path.GetFileName(itemFullName)
                itemDirectory = Path.GetDirectoryName(itemFullName)

                ' The item counts as inside the project only if the project folder is a
                ' case-insensitive prefix of its folder and the next character is a separator. For
                ' project C:\p\App, the item C:\p\AppOld\x.vb matches the prefix but has O next,
                ' so it is treated as outside.
                If String.Compare(projectDirectory, 0, itemDirectory, 0, projectDirectory.Length, True) <> 0 OrElse _
                   (itemDirectory.Length > projectDirectory.Length AndAlso _
                    itemDirectory.Chars(projectDirectory.Length) <> Path.DirectorySeparatorChar) Then
                    ' A file from outside is copied into the project folder, overwriting any
                    ' same-named file, and is then referenced by its bare name.
                    itemDirectory = Path.GetDirectoryName(projectFullName)
                    File.Copy(itemFullName, itemDirectory & Path.DirectorySeparatorChar & itemFileName, True)
                ElseIf projectDirectory.Length <> itemDirectory.Length Then
                    itemFileName = itemDirectory.Remove(0, projectDirectory.Length + 1) & Path.DirectorySeparatorChar & itemFileName
                End If

                xmlVbProj.XmlResolver = Nothing
                xmlVbProj.Load(projectFullName)
                ' The lookup by RelPath makes a second add of the same file leave the existing
                ' entry untouched instead of duplicating it.
                xmlElementFile = CType(xmlVbProj.DocumentElement.SelectSingleNode(XmlPathFilesInclude & "/File[@RelPath =" & Chr(34) & itemFileName & Chr(34) & "   ]"), XmlElement)
                If xmlElementFile Is Nothing Then

                    xmlElementFile = xmlVbProj.CreateElement("File")
                    xmlElementFile.SetAttribute("RelPath", itemFileName)
                    xmlElementFile.SetAttribute("SubType", "Code")
                    xmlElementFile.SetAttribute("BuildAction", "Compile")
                    xmlVbProj.DocumentElement.SelectSingleNode(XmlPathFilesInclude).AppendChild(xmlElementFile)
                End If

                xmlVbProj.Save(projectFullName)

            Else
                Throw New ApplicationException(String.Format("Il file {0} non esiste o non è una libreria di classe VB.", itemFullName))
            End If
        Else
            Throw New ApplicationException(String.Format(" Il file {0} non esiste o non è un progetto.", projectFullName))
        End If
    End Sub

    Public Shared Sub AddClassLibraryItem(ByVal projectFullName As String, _
                                          ByVal itemFullName As String)

        Dim xmlVbProj As New XmlDocument
        AddClassLibraryItem(projectFullName, itemFullName, xmlVbProj)

    End Sub

    ''' <summary>
    ''' Processes every file directly in folderPath; subfolders are not scanned. Each file is saved
    ''' to the project as it is handled, so a non-.vb file that throws partway through leaves the
    ''' earlier files added and skips the rest.
    ''' </summary>
    Public Shared Sub AddClassLibraryFolder(ByVal projectFullName As String, _
                                            ByVal folderPath As String)

        Dim classFiles() As String
        classFiles = Directory.GetFiles(folderPath)
        Dim xmlProject As New XmlDocument
        Dim i As Integer

        For i = 0 To classFiles.Length - 1
            AddClassLibraryItem(projectFullName, classFiles(i), xmlProject)
        Next

    End Sub

    ''' <summary>
    ''' Writes the document's content, indented, to the path given in projectName, replacing any
    ''' existing file there.
    ''' </summary>
    Public Shared Sub WriteXmlToTextFile(ByVal xmlDocument As XmlDocument, ByVal projectName As String)

        Dim streamWriter As New StreamWriter(projectName)
        Dim textWriter As New XmlTextWriter(streamWriter)

        textWriter.Formatting = Xml.Formatting.Indented
        xmlDocument.WriteContentTo(textWriter)

        streamWriter.Flush()
        textWriter.Close()

    End Sub

    ''' <summary>
    ''' Reads the settings of the chosen configuration, assembles the vbc.exe switches and runs the
    ''' compiler in the project folder. The captured output goes to CommandLineBuildErrors, and the
    ''' result is True only if vbc printed nothing.
    ''' </summary>
    Public Shared Function CommandLineBuild(ByVal projectName As String, _
                                            ByVal configuration As ConfigurationTypes, _
                                            Optional ByVal onFatalErrorAbort As Boolean = True) _
                                            As Boolean

        Dim xmlProject As New XmlDocument

        Dim libraryPaths As StringBuilder = New StringBuilder '/libpaths per i Riferimenti
        Dim references As StringBuilder = New StringBuilder 'Riferimenti con /libpaths o .Net Framework
        '/imports:
        Dim [imports] As StringBuilder = New StringBuilder
        Dim files As StringBuilder = New StringBuilder
        Dim memoConfiguration As String
        Dim command As StringBuilder
        Dim process As Process

        Dim rootNamespace As String
        Dim outputPath As String
        Dim xmlNodes As XmlNodeList
        Dim xmlNode As XmlNode
        Dim memoDirectory As String

        ' The process-wide current directory is saved here and restored on both exit paths below.
        memoDirectory = Environment.CurrentDirectory

        memoConfiguration = configuration.ToString
        process = New Process
        command = New StringBuilder

        xmlProject.XmlResolver = Nothing
        xmlProject.Load(projectName)
        'Vbc.exe apre i file con percorso relativo dal file
        'BuildArgs.txt che viene scritto in "CommandLineProcessExecute".
        'Sistema il Current directory per la corretta apertura
        'dei file di progetto.
        Environment.CurrentDirectory = Path.GetDirectoryName(projectName)

        ' The output path is the OutputPath of the Config entry whose Name equals the enum name,
        ' with AssemblyName appended and no extension added. For example, OutputPath bin\ and
        ' AssemblyName Shop give bin\Shop.
        outputPath = xmlProject.DocumentElement.SelectSingleNode("VisualBasic/Build/Settings/Config[@Name = " & Chr(34) & memoConfiguration & Chr(34) & " ]").Attributes.GetNamedItem("OutputPath").Value
        outputPath = outputPath & xmlProject.DocumentElement.SelectSingleNode(XmlPathBuildSettings).Attributes.GetNamedItem("AssemblyName").Value
        rootNamespace = xmlProject.DocumentElement.SelectSingleNode(XmlPathBuildSettings).Attributes.GetNamedItem("RootNamespace").Value

        xmlNodes = xmlProject.DocumentElement.SelectSingleNode(XmlPathReferences).ChildNodes
        For Each xmlNode In xmlNodes

            ' A reference without AssemblyName stops the build before vbc runs. The error text is
            ' set, the current directory is restored, and the method returns False.
            If xmlNode.Attributes.GetNamedItem("AssemblyName") Is Nothing = False Then
                references.Append(xmlNode.Attributes.GetNamedItem("AssemblyName").Value & "." & FdIO.FileExtension.dll.ToString)

            Else
                _commandLineBuildErrors = New StringBuilder
                _commandLineBuildErrors.Append("Non è possibile compilare progetti con References a COM object.")
                Environment.CurrentDirectory = memoDirectory
                Return False
            End If
            references.Append(",")

            ' A HintPath outside the framework runtime folder adds its directory to /libpath.
            ' GetFullPath resolves relative HintPaths against the project folder, which was made
            ' the current directory above, and the same directory can be appended more than once.
            If xmlNode.Attributes.GetNamedItem("HintPath") Is Nothing = False AndAlso _
                xmlNode.Attributes.GetNamedItem("HintPath").Value.IndexOf(FdEnv.NETFrameworkRuntimeDirectory) = -1 Then
                libraryPaths.Append(Path.GetFullPath(Path.GetDirectoryName(xmlNode.Attributes.GetNamedItem("HintPath").Value)))
                libraryPaths.Append(";")
            End If

        Next

        xmlNodes = xmlProject.DocumentElement.SelectSingleNode(XmlPathImports).ChildNodes
        For Each xmlNode In xmlNodes
            [imports].Append(xmlNode.Attributes.GetNamedItem("Namespace").Value)
            [imports].Append(",")
        Next

        ' Only included files with a .vb extension are compiled; their RelPath stays relative and
        ' is resolved from the process working directory.
        xmlNodes = xmlProject.DocumentElement.SelectSingleNode(XmlPathFilesInclude).ChildNodes
        For Each xmlNode In xmlNodes
            If String.Compare(Path.GetExtension(xmlNode.Attributes.GetNamedItem("RelPath").Value), "." & FdIO.FileExtension.vb.ToString, True) = 0 Then
                files.Append(xmlNode.Attributes.GetNamedItem("RelPath").Value)
                files.Append(" ")
            End If
        Next

        ' Drops the trailing separator from each list. References and imports are trimmed without
        ' a length check, so the project must list at least one of each; the other two lists may
        ' be empty.
        references.Remove(references.Length - 1, 1)
        [imports].Remove([imports].Length - 1, 1)
        If libraryPaths.Length > 0 Then libraryPaths.Remove(libraryPaths.Length - 1, 1)
        If files.Length > 0 Then files.Remove(files.Length - 1, 1)

        ' Creates the output folder under the project folder; for bin\Shop that is the project
        ' folder plus bin.
        Directory.CreateDirectory(Path.GetDirectoryName(projectName) & Path.DirectorySeparatorChar & Path.GetDirectoryName(outputPath))


        'Scrive il comando
        command.Append("/out:")
        command.Append(outputPath)
        command.Append(" ")

        command.Append(files)

        command.Append(" /t:")
        command.Append(xmlProject.DocumentElement.SelectSingleNode(XmlPathBuildSettings).Attributes.GetNamedItem("OutputType").Value)

        command.Append(" /r:")
        command.Append(references)

        If libraryPaths.Length > 0 Then
            command.Append(" /libpath:")
            command.Append(libraryPaths)
        End If

        command.Append(" /imports:")
        command.Append([imports])

        command.Append(" /rootnamespace:")
        command.Append(rootNamespace)

        ' Success is judged by empty standard output, so the compiler banner alone would turn a
        ' clean build into False.
        command.Append(" /nologo")

        command.Append(" /optionexplicit+")

        command.Append(" /optionstrict+")

        command.Append(" /optimize+")

        ' Debug passes no /debug switch at all; only Release explicitly turns debug information
        ' off.
        If configuration = ConfigurationTypes.Release Then
            command.Append(" /debug-")
        End If

        _commandLineBuildErrors = New StringBuilder

        'Path di Vbc.exe
        Dim commandFileName As New StringBuilder
        commandFileName.Append(FdEnv.NETFrameworkRuntimeDirectory)
        commandFileName.Append(CommandLineBuildCommand)

        'Richiama CommandLineProcessExecute
        Environment.CurrentDirectory = memoDirectory
        Return CommandLineProcessExecute(commandFileName.ToString, _
                                         command.ToString, _
                                         Path.GetDirectoryName(projectName), _
                                         _commandLineBuildErrors, _
                                         onFatalErrorAbort)

    End Function

    ''' <summary>
    ''' Runs Xsd.exe from the SDK Bin folder on a schema to generate a VB typed dataset class (/d,
    ''' /l:VB) in the schema's own folder. It uses the same empty-output success rule as the build.
    ''' </summary>
    Public Shared Function CommandLineGenerateDataset(ByVal datasetName As String, _
                                                      Optional ByVal onFatalErrorAbort As Boolean = True) _
                                                      As Boolean

        Dim process As New Process
        Dim command As New StringBuilder
        Dim commandFileName As New StringBuilder
        Dim schemaGeneratorDirectory As String

        'Compone il path del comando
        commandFileName.Append(FdEnv.NETFrameworkSDKInstallRoot)
        commandFileName.Append(FdEnv.Directories.Bin.ToString)
        commandFileName.Append(Path.DirectorySeparatorChar)
        commandFileName.Append(SchemaGeneratorFileName)

        'Prepara la stringa di GenerateDataset
        command.Append(Path.GetFileName(datasetName))
        command.Append(" /d")
        command.Append(" /l:VB")
        command.Append(" /nologo")

        schemaGeneratorDirectory = Path.GetDirectoryName(datasetName)

        _CommandLineGenerateDSErrors = New StringBuilder
        Return CommandLineProcessExecute(commandFileName.ToString, _
                                         command.ToString, _
                                         schemaGeneratorDirectory, _
                                         _CommandLineGenerateDSErrors, _
                                         onFatalErrorAbort)

    End Function

    ''' <summary>
    ''' Sets AssemblyName to the project file name without extension, so C:\p\Shop.vbproj gives
    ''' Shop.
    ''' </summary>
    Public Shared Sub SetAssemblyName(ByVal projectName As String)

        Dim xmlProject As New XmlDocument

        xmlProject.XmlResolver = Nothing
        xmlProject.Load(projectName)
        xmlProject.DocumentElement.SelectSingleNode(XmlPathBuildSettings).Attributes.GetNamedItem("AssemblyName").Value = Path.GetFileNameWithoutExtension(projectName)
        xmlProject.Save(projectName)

    End Sub

    Public Shared Sub SetRootNamespace(ByVal projectName As String, _
                                       ByVal value As String)
        Dim xmlProject As New XmlDocument

        xmlProject.XmlResolver = Nothing
        xmlProject.Load(projectName)
        xmlProject.DocumentElement.SelectSingleNode(XmlPathBuildSettings).Attributes.GetNamedItem("RootNamespace").Value = value
        xmlProject.Save(projectName)

    End Sub

    Public Shared Function GetRootNamespace(ByVal projectName As String) As String

        Dim xmlProject As New XmlDocument

        xmlProject.XmlResolver = Nothing
        xmlProject.Load(projectName)

        Return xmlProject.DocumentElement.SelectSingleNode(XmlPathBuildSettings).Attributes.GetNamedItem("RootNamespace").Value

    End Function

    ''' <summary>
    ''' Loads the whole project into a DataSet by schema inference and scans the inferred Config
    ''' table. It returns the OutputPath of the first row named exactly Release, compared with case,
    ''' or an empty string when there is none.
    ''' </summary>
    Public Shared Function GetOutputPathRelease(ByVal pathProject As String) As String

        Dim dataSet As New DataSet
        Dim dataRow As DataRow
        Dim counter As Integer

        Using reader As New XmlTextReader(pathProject)
            reader.XmlResolver = Nothing
            dataSet.ReadXml(reader)
        End Using

        For counter = 0 To dataSet.Tables("Config").Rows.Count - 1
            dataRow = dataSet.Tables("Config").Rows(counter)
            If dataRow("Name").ToString = "Release" Then
                Return dataRow("OutputPath").ToString
            End If
        Next

        Return String.Empty

    End Function

    Public Shared Function GetOutputType(ByVal pathProject As String) As String
        Dim xmlProject As New XmlDocument

        xmlProject.XmlResolver = Nothing
        xmlProject.Load(pathProject)
        Return xmlProject.DocumentElement.SelectSingleNode(XmlPathBuildSettings).Attributes.GetNamedItem("OutputType").Value


    End Function

    ''' <summary>
    ''' Returns the attribute text as stored in the file, without interpreting it.
    ''' </summary>
    Public Shared Function GetOptionExplicit(ByVal projectName As String) As String
        Dim xmlProject As New XmlDocument

        xmlProject.XmlResolver = Nothing
        xmlProject.Load(projectName)

        Return xmlProject.DocumentElement.SelectSingleNode(XmlPathBuildSettings).Attributes.GetNamedItem("OptionExplicit").Value

    End Function

    Public Shared Function GetOptionStrict(ByVal projectName As String) As String
        Dim xmlProject As New XmlDocument

        xmlProject.XmlResolver = Nothing
        xmlProject.Load(projectName)
        Return xmlProject.DocumentElement.SelectSingleNode(XmlPathBuildSettings).Attributes.GetNamedItem("OptionStrict").Value
    End Function

    ''' <summary>
    ''' Runs a console tool and appends everything it writes to standard output into errorMessage.
    ''' The result is True only when errorMessage is still empty afterwards, so any output, or text
    ''' already in the builder, means False.
    ''' </summary>
    Private Shared Function CommandLineProcessExecute(ByVal fileName As String, _
                                                      ByVal arguments As String, _
                                                      ByVal workingDirectory As String, _
                                                      ByVal errorMessage As StringBuilder, _
                                                      ByVal onFatalErrorAbort As Boolean) _
                                                      As Boolean

        Const ArgumentsFileName As String = "BuildArgs.txt"

        Dim process As Process
        Dim streamWriter As StreamWriter
        Dim argumentsPath As String

        process = New Process
        argumentsPath = Path.Combine(workingDirectory, ArgumentsFileName)

        Try
            process.StartInfo.FileName = fileName

            ' Argument strings longer than 32000 characters are written to BuildArgs.txt in the
            ' working directory and passed as a quoted @response file, which keeps the command
            ' line within the Windows length limit.
            If arguments.Length > 32000 Then
                streamWriter = New StreamWriter(argumentsPath)
                streamWriter.Write(arguments)
                streamWriter.Flush()
                streamWriter.Close()
                process.StartInfo.Arguments = Chr(34) & "@" & argumentsPath & Chr(34)
            Else
                process.StartInfo.Arguments = arguments
            End If

            process.StartInfo.CreateNoWindow = True
            ' UseShellExecute must be False for the standard output redirection below to work.
            process.StartInfo.UseShellExecute = False
            process.StartInfo.WorkingDirectory = workingDirectory
            process.StartInfo.RedirectStandardOutput = True
            process.Start()
            ' Output is read to the end before WaitForExit, because waiting first could block once
            ' the tool fills the output pipe.
            errorMessage.Append(process.StandardOutput.ReadToEnd)
            process.WaitForExit()
            If File.Exists(argumentsPath) Then
                File.Delete(argumentsPath)
            End If

        Catch fileException As System.ComponentModel.Win32Exception

            ' Start raises Win32Exception when the executable cannot be launched, for example a
            ' missing file. The message names the path and is rethrown as ApplicationException, so
            ' this path never returns False.
            errorMessage.Append(fileException.Message)
            errorMessage.Append(vbCrLf)
            errorMessage.Append("Verificare che esista il file: ")
            errorMessage.Append(vbCrLf)
            errorMessage.Append(vbCrLf)
            errorMessage.Append(fileName)

            ' onFatalErrorAbort only adds a closing sentence; the exception is thrown either way.
            If onFatalErrorAbort Then
                errorMessage.Append(vbCrLf)
                errorMessage.Append(vbCrLf)
                errorMessage.Append("Impossibile proseguire l'operazione con successo.")

            End If

            Throw New ApplicationException(errorMessage.ToString)

        Finally
            ' The process is disposed on both the normal path and the exception path.
            process.Dispose()
        End Try

        Return errorMessage.ToString = String.Empty

    End Function

End Class '.FdProject
End Namespace
