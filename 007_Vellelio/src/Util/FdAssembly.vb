Namespace Util
    Public Class FdAssembly

#Region " Methods "

#Region " Shared "

        ''' <summary>
        ''' Restituisce la versione di un assembly da file.
        ''' </summary>
        ''' <param name="fileName">Percorso del file.</param>
        ''' <remarks>
        ''' <revision version="1.7.3347" date="12/08/2009">
        ''' </revision>
        ''' </remarks>
        Public Shared Function GetAssemblyVersion(ByVal fileName As String) As Version
            ' Reads the version from the file's manifest and throws if the file is not a managed
            ' assembly.
            Return System.Reflection.AssemblyName.GetAssemblyName(fileName).Version
        End Function

#End Region

#End Region
    End Class

End Namespace
