Imports System.IO
Imports System.Runtime.Serialization.Formatters.Binary
''' <summary>
''' Holds only shared file and folder helpers, so it is never instantiated.
''' </summary>
Public MustInherit Class FdIO

#Region " Enumerations "

    ''' <summary>
    ''' NotOverwrite skips existing targets, Overwrite always copies, and OverwriteOnlyModified
    ''' copies only when the source is strictly newer.
    ''' </summary>
    Public Enum FileCopyMode
        NotOverwrite
        Overwrite
        OverwriteOnlyModified
    End Enum
    ''' <summary>
    ''' Member names match the extension text, so ToString gives the extension without the dot.
    ''' </summary>
    Public Enum FileExtension
        chm 'Protezione (Help)
        dll 'Libreria
        exe 'Eseguibile
        hhp 'Project (Help)
        sln 'Soluzione (Visual Studio)
        sql 'Codice sql (database)
        suo 'Disabilitati
        vb 'Codice VisualBasic
        vbproj 'Progetto reso (Visual Studio)
        user 'Progetto utente (Visual Studio)
        xml 'Markup Language
        xsd 'Struttura dati
        log 'Log
        txt 'Testuale
    End Enum

#End Region

#Region " Properties "

#End Region

#Region " Methods "

#Region " Shared "

    ''' <summary>
    ''' Cerca se una directory esiste nel percorso iniziale indicato.
    ''' </summary>
    ''' <param name="startDirectory">DirectorySystem in cui iniziare la ricerca.</param>
    ''' <param name="directoryName">Nome della directory da ricercare.</param>
    ''' <remarks>
    ''' <revision version="1.7.3348" date="13/08/2009">
    ''' </revision>
    ''' </remarks>
    Public Shared Function SearchDirectory(ByVal startDirectory As DirectoryInfo, ByVal directoryName As String) As String


        Dim subDirectory As DirectoryInfo
        Dim matchPath As String

        ' Depth-first search that returns the folder containing directoryName, not the match
        ' itself. It returns an empty string when nothing is found or the start folder does
        ' not exist.
        If Directory.Exists(startDirectory.FullName) Then
            ' Example: start C:\App with name "Data" returns "C:\App" when C:\App\Data exists.
            ' Among several matches, the first in GetDirectories order wins.
            If Directory.Exists(startDirectory.FullName & Path.DirectorySeparatorChar & directoryName) Then
                Return startDirectory.FullName
            Else
                ' Search each sub directory
                For Each subDirectory In startDirectory.GetDirectories()
                    ' Recursive 
                    matchPath = SearchDirectory(subDirectory, directoryName)
                    If matchPath <> String.Empty Then
                        Return matchPath
                    End If
                Next
            End If
        End If
        Return String.Empty

    End Function

    ''' <summary>
    ''' Cerca se un file esiste nel percorso iniziale indicato.
    ''' </summary>
    ''' <param name="startDirectory">DirectorySystem in cui iniziare la ricerca.</param>
    ''' <param name="FileName">Nome del file da ricercare.</param>
    ''' <remarks>
    ''' <revision version="1.7.3348" date="13/08/2009">
    ''' </revision>
    ''' </remarks>
    Public Shared Function SearchFile(ByVal startDirectory As DirectoryInfo, ByVal FileName As String) As String

        Dim subDirectory As DirectoryInfo
        Dim matchPath As String

        ' Same search as SearchDirectory, but for a file: it returns the folder holding the
        ' first match, or an empty string.
        If Directory.Exists(startDirectory.FullName) Then
            If File.Exists(startDirectory.FullName & Path.DirectorySeparatorChar & FileName) Then
                Return startDirectory.FullName
            Else
                ' Search each sub directory
                For Each subDirectory In startDirectory.GetDirectories()
                    ' Recursive 
                    matchPath = SearchFile(subDirectory, FileName)
                    If matchPath <> String.Empty Then
                        Return matchPath
                    End If
                Next
            End If
        End If
        Return String.Empty

    End Function

#Region " Copy "

    ''' <summary>
    ''' Copia una directory.
    ''' </summary>
    ''' <param name="sourcePath">Percorso sorgente<see cref="Directory"/>della directory.</param>
    ''' <param name="destinationPath">Percorso destinazione della directory.</param>
    ''' <param name="includeSubdirectories">Specifica di copiare anche le sottodirectory.</param>
    ''' <param name="mode">Modalità di copia.</param>
    ''' <remarks>
    ''' <revision version="1.5.2177" date="01/10/2007">
    ''' Corretto bug ricorsivo infinito in caso di aggiornamento di applicativo installato in sottodirectory del percorso di installazione.
    ''' </revision>
    ''' <revision version="1.7.3348" date="13/08/2009">
    ''' </revision>
    ''' </remarks>
    Public Shared Sub CopyDirectory(ByVal sourcePath As String, ByVal destinationPath As String, ByVal includeSubdirectories As Boolean, ByVal mode As FileCopyMode)

        ' Wraps both paths and delegates to the DirectoryInfo overload.
        CopyDirectory(New DirectoryInfo(sourcePath), New DirectoryInfo(destinationPath), includeSubdirectories, mode)

    End Sub
    ''' <summary>
    ''' Copia una directory.
    ''' </summary>
    ''' <param name="source">Percorso sorgente<see cref="DirectoryInfo"/>della directory.</param>
    ''' <param name="destination">Percorso destinazione della directory.</param>
    ''' <param name="includeSubdirectories">Specifica di copiare anche le sottodirectory.</param>
    ''' <param name="mode">Modalità di copia.</param>
    ''' <remarks>
    ''' <revision version="1.5.2177" date="01/10/2007">
    ''' Corretto bug ricorsivo infinito in caso di aggiornamento di applicativo installato in sottodirectory del percorso di installazione.
    ''' </revision>
    ''' <revision version="1.7.3348" date="13/08/2009">
    ''' </revision>
    ''' </remarks>
    Public Shared Sub CopyDirectory(ByVal source As DirectoryInfo, ByVal destination As DirectoryInfo, ByVal includeSubdirectories As Boolean, ByVal mode As FileCopyMode)

        CopyDirectory(source, destination, includeSubdirectories, mode, destination.FullName.TrimEnd(Path.DirectorySeparatorChar))

    End Sub

    Private Shared Sub CopyDirectory(ByVal source As DirectoryInfo, ByVal destination As DirectoryInfo, ByVal includeSubdirectories As Boolean, ByVal mode As FileCopyMode, ByVal destinationRoot As String)

        'Copia file
        CopyFiles(source, destination, mode)

        ' Files at this level are copied before subfolders, and the destination root must
        ' already exist because CopyFiles does not create it.
        If includeSubdirectories Then

            Dim dir As DirectoryInfo
            For Each dir In source.GetDirectories

                ' The destination root is skipped when it lies inside the source.
                If String.Equals(dir.FullName.TrimEnd(Path.DirectorySeparatorChar), destinationRoot, StringComparison.OrdinalIgnoreCase) Then Continue For

                ' CreateSubdirectory creates the matching target folder or returns it if
                ' present; recursion always passes True, so the whole subtree is copied.
                CopyDirectory(dir, destination.CreateSubdirectory(dir.Name), True, mode, destinationRoot)

            Next

        End If

    End Sub

    ''' <summary>
    ''' Copia i file.
    ''' </summary>
    ''' <param name="sourcePath">Percorso sorgente<see cref="DirectoryInfo"/>dei file.</param>
    ''' <param name="destinationPath">Percorso destinazione dei file.</param>
    ''' <param name="mode">Modalità di copia.</param>
    ''' <remarks>
    ''' <revision version="1.7.3348" date="13/08/2009">
    ''' </revision>
    ''' </remarks>
    Public Shared Sub CopyFiles(ByVal sourcePath As String, ByVal destinationPath As String, ByVal mode As FileCopyMode)

        CopyFiles(New DirectoryInfo(sourcePath), New DirectoryInfo(destinationPath), mode)

    End Sub
    ''' <summary>
    ''' Copia i file.
    ''' </summary>
    ''' <param name="source">Percorso sorgente<see cref="DirectoryInfo"/>dei file.</param>
    ''' <param name="destination">Percorso destinazione dei file.</param>
    ''' <param name="mode">Modalità di copia.</param>
    ''' <remarks>
    ''' <revision version="1.7.3348" date="13/08/2009">
    ''' </revision>
    ''' </remarks>
    Public Shared Sub CopyFiles(ByVal source As DirectoryInfo, ByVal destination As DirectoryInfo, ByVal mode As FileCopyMode)

        ' Only files directly inside source; subfolders are handled by CopyDirectory.
        For Each sourceFile As FileInfo In source.GetFiles
            ' Target names match source names, so a file replaces the same-named file in
            ' destination.
            Dim fileNameDestination As String = destination.FullName & Path.DirectorySeparatorChar & sourceFile.Name
            Select Case mode

                Case FileCopyMode.NotOverwrite
                    If Not File.Exists(fileNameDestination) Then
                        sourceFile.CopyTo(fileNameDestination, False)
                    End If

                Case FileCopyMode.Overwrite

                    sourceFile.CopyTo(fileNameDestination, True)

                Case FileCopyMode.OverwriteOnlyModified

                    If Not File.Exists(fileNameDestination) Then

                        sourceFile.CopyTo(fileNameDestination, False)

                    Else

                        Dim destinationFile As New FileInfo(fileNameDestination)

                        ' Equal timestamps do not copy; only a strictly later LastWriteTime on
                        ' the source overwrites the target.
                        If sourceFile.LastWriteTime > destinationFile.LastWriteTime Then
                            sourceFile.CopyTo(fileNameDestination, True)
                        End If

                    End If

            End Select
        Next

    End Sub

#End Region

    ''' <summary>
    ''' Deep copy: the graph and every object it references must be serializable, or Serialize
    ''' throws.
    ''' </summary>
    Public Shared Function CloneByBinarySerialization(ByVal graph As Object) As Object

        Dim formatter As New BinaryFormatter
        Dim stream As New MemoryStream
        Dim obj As Object

        formatter.Serialize(stream, graph)
        ' Rewinds the stream so Deserialize reads from the start instead of the end.
        stream.Position = 0
        obj = formatter.Deserialize(stream)

        stream.Close()

        stream = Nothing
        formatter = Nothing

        Return obj

    End Function

    ''' <summary>
    ''' Verifica se un file è stato aggiornato.
    ''' </summary>
    ''' <param name="fileSourcePath">Percorso sorgente del file.</param>
    ''' <param name="fileDestinationPath">Percorso destinazione del file.</param>
    ''' <remarks>
    ''' <revision version="1.7.3348" date="13/08/2009">
    ''' </revision>
    ''' </remarks>
    Public Shared Function IsFileUpdated(ByVal fileSourcePath As String, ByVal fileDestinationPath As String) As Boolean
        ' A missing destination counts as not updated.
        If Not File.Exists(fileDestinationPath) Then
            Return False
        Else
            Dim sourceFile As New FileInfo(fileSourcePath)
            Dim destinationFile As New FileInfo(fileDestinationPath)
            ' True when the destination is as new as or newer than the source. A missing
            ' source reads as the earliest possible time, so the result is then True.
            If sourceFile.LastWriteTime > destinationFile.LastWriteTime Then
                Return False
            Else
                Return True
            End If
        End If
    End Function
#End Region

#End Region

End Class
