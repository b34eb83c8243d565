' Shared helpers that create, delete and read Windows shortcut (.lnk) files. Creation goes through
' the Windows Script Host shell object. Reading resolves the file through the Shell32 folder
' namespace and asks the found item for its link object. The methods keep no state and turn
' exceptions into a return value instead of throwing. The create and delete helpers build the path
' as creationDir + "\" + shortcutName + ".lnk", while the readers take a full shortcut path.
Imports Shell32
Imports System.IO
Imports Vellelio.FrameworkBase
Imports System.Net.Mail
Imports System.ComponentModel
Imports System.Security.Permissions
Imports System.Runtime.Serialization.Formatters.Binary
Imports System.Xml.Serialization

Public Class IOClass

#Region "Collegamenti"

    ''' <summary>
    ''' Returns True only after Save succeeds; any COM or path error returns False. The icon is
    ''' given as file plus index, so iconFile "app.exe" with iconNumber 2 becomes "app.exe, 2".
    ''' WindowStyle 1 opens the target in a normal window.
    ''' </summary>
    Public Shared Function ShortcutCreate(ByVal shortcutName As String, ByVal creationDir As String, ByVal targetFullpath As String, ByVal workingDir As String, ByVal iconFile As String, ByVal iconNumber As Integer) As Boolean
        Try
            Dim myShell = New IWshRuntimeLibrary.WshShell()
            Dim myShortcut As IWshRuntimeLibrary.IWshShortcut
            myShortcut = myShell.CreateShortcut(creationDir + "\" + shortcutName + ".lnk")
            myShortcut.TargetPath = targetFullpath
            myShortcut.WindowStyle = 1
            myShortcut.Description = shortcutName
            myShortcut.WorkingDirectory = workingDir
            myShortcut.IconLocation = iconFile + ", " & iconNumber
            myShortcut.Save()
            Return True
        Catch ex As Exception
            Return False
        End Try

    End Function

    Public Shared Function ShortcutDelete(ByVal shortcutName As String, ByVal creationDir As String) As Boolean
        Try
            ' A shortcut that is already absent is not an error: the method still returns True, so
            ' False means only that the delete itself threw.
            If IO.File.Exists(creationDir + "\" + shortcutName + ".lnk") Then
                IO.File.Delete(creationDir + "\" + shortcutName + ".lnk")
            End If
            Return True
        Catch ex As Exception
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Relative paths are resolved against the current directory. The folder is opened through the
    ''' shell namespace and the item is looked up by file name.
    ''' </summary>
    Public Shared Function ShortcutGetTargetPath(ByVal ShortcutPath As String) As String
        Dim result As String = ""


        Try
            Dim sl As ShellLinkObject
            Dim fol As Folder
            Dim app As New Shell32.Shell()
            Dim folitem As FolderItem
            'Make sure no rogue quotes are passed into the function
            ShortcutPath = IO.Path.GetFullPath(ShortcutPath)


            'Retrieve the folder item
            fol = app.NameSpace(System.IO.Path.GetDirectoryName(ShortcutPath))
            folitem = fol.Items.Item(System.IO.Path.GetFileName(ShortcutPath))


            'Cast the FolderItem.GetLink to a ShellLinkObject
            sl = folitem.GetLink
            result = sl.Path
        Catch
            ' On any failure the result is the literal text "ReadShortcutError", not an empty
            ' string, so callers must test for that value.
            result = "ReadShortcutError"
        End Try
        Return result


    End Function

    Public Shared Function ShortcutGet(ByVal ShortcutPath As String) As ShellLinkObject
        Dim result As ShellLinkObject = Nothing

        Try
            Dim sl As ShellLinkObject
            Dim fol As Folder
            Dim app As New Shell32.Shell()
            Dim folitem As FolderItem
            'Make sure no rogue quotes are passed into the function
            ShortcutPath = IO.Path.GetFullPath(ShortcutPath)

            'Retrieve the folder item
            fol = app.NameSpace(System.IO.Path.GetDirectoryName(ShortcutPath))
            folitem = fol.Items.Item(System.IO.Path.GetFileName(ShortcutPath))


            'Cast the FolderItem.GetLink to a ShellLinkObject
            sl = folitem.GetLink
            result = sl
        Catch
            ' Unlike the target-path reader, failure here yields Nothing, so callers check for
            ' Nothing before using the link.
            result = Nothing
        End Try
        Return result
    End Function

#End Region



End Class
