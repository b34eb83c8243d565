' Stand-in for the Windows shell's shortcut (.lnk) objects that 014 IOClass reaches through the COM
' interops Shell32 (Shell, Folder, FolderItems, FolderItem, ShellLinkObject) and IWshRuntimeLibrary
' (WshShell, IWshShortcut): only the members IOClass calls. The Windows shell link format is not
' written: a shortcut is the plain UTF-8 text file that the WScript.Shell stand-in of 018 writes at
' the .lnk path, one "Name=value" line a property under a "[Shortcut]" line.
Imports System.IO
Imports System.Text

Namespace IWshRuntimeLibrary

    Public Class WshShell
        ''' <summary>The shortcut at pathLink; nothing is written until Save.</summary>
        Public Function CreateShortcut(ByVal pathLink As String) As IWshShortcut
            Return New IWshShortcut(pathLink)
        End Function
    End Class

    Public Class IWshShortcut
        Friend Const Header As String = "[Shortcut]"
        Private ReadOnly _fullName As String

        Friend Sub New(ByVal fullName As String)
            _fullName = fullName
        End Sub

        Public Property TargetPath As String = ""
        Public Property WorkingDirectory As String = ""
        Public Property IconLocation As String = ""
        Public Property Description As String = ""
        Public Property WindowStyle As Integer = 1

        Public Sub Save()
            Dim text As New StringBuilder()
            text.Append(Header).Append(vbLf)
            text.Append("TargetPath=").Append(TargetPath).Append(vbLf)
            text.Append("WorkingDirectory=").Append(WorkingDirectory).Append(vbLf)
            text.Append("IconLocation=").Append(IconLocation).Append(vbLf)
            text.Append("Description=").Append(Description).Append(vbLf)
            text.Append("WindowStyle=").Append(WindowStyle).Append(vbLf)
            File.WriteAllText(_fullName, text.ToString(), New UTF8Encoding(False))
        End Sub
    End Class

End Namespace

Namespace Shell32

    Public Class Shell
        ''' <summary>The folder at the given path, Nothing when there is none.</summary>
        Public Function [NameSpace](ByVal dir As Object) As Folder
            If Not Directory.Exists(CStr(dir)) Then Return Nothing
            Return New Folder(CStr(dir))
        End Function
    End Class

    Public Class Folder
        Private ReadOnly _path As String

        Friend Sub New(ByVal path As String)
            _path = path
        End Sub

        Public Function Items() As FolderItems
            Return New FolderItems(_path)
        End Function
    End Class

    Public Class FolderItems
        Private ReadOnly _path As String

        Friend Sub New(ByVal path As String)
            _path = path
        End Sub

        ''' <summary>The file of that name in the folder, Nothing when there is none.</summary>
        Public Function Item(ByVal name As Object) As FolderItem
            Dim full = Path.Combine(_path, CStr(name))
            If Not File.Exists(full) Then Return Nothing
            Return New FolderItem(full)
        End Function
    End Class

    Public Class FolderItem
        Private ReadOnly _path As String

        Friend Sub New(ByVal path As String)
            _path = path
        End Sub

        ''' <summary>The shortcut the file holds; throws when the file is not a shortcut.</summary>
        Public ReadOnly Property GetLink As ShellLinkObject
            Get
                Dim lines = File.ReadAllLines(_path, Encoding.UTF8)
                If lines.Length = 0 OrElse lines(0).Trim() <> IWshRuntimeLibrary.IWshShortcut.Header Then
                    Throw New InvalidOperationException(_path & " is not a shortcut")
                End If
                Dim link As New ShellLinkObject()
                For Each line In lines
                    If line.StartsWith("TargetPath=", StringComparison.Ordinal) Then link.Path = line.Substring("TargetPath=".Length)
                Next
                Return link
            End Get
        End Property
    End Class

    Public Class ShellLinkObject
        ''' <summary>The target of the shortcut.</summary>
        Public Property Path As String = ""
    End Class

End Namespace
