Imports System.Runtime.InteropServices

Namespace Api

    ''' <summary>
    ''' shell32 icon extraction.
    ''' </summary>
    Public Class FdFile

        ''' <summary>
        ''' Returns the handle of the icon at nIconIndex in the file, or zero when there is none; an
        ''' index of -1 returns the icon count.
        ''' </summary>
        <DllImport("shell32", CharSet:=CharSet.Auto)> _
        Public Shared Function ExtractIcon(ByVal hInst As IntPtr, ByVal lpszExeFileName As String, ByVal nIconIndex As Integer) As IntPtr
        End Function

    End Class

End Namespace
