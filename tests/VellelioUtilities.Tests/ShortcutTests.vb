Imports System.IO
Imports Vellelio.Utilities
Imports Xunit

''' <summary>
''' IOClass creates a shortcut, reads its target back and deletes it (Shell32 and WScript.Shell
''' through stubs/Shell32).
''' </summary>
Public Class ShortcutTests

    <Fact>
    Public Sub AShortcutIsCreatedReadAndDeleted()
        ' The folder is created before ShortcutCreate is called, and both the shortcut and the
        ' later checks use this folder.
        Dim folder = Path.Combine(Path.GetTempPath(), StandIn.NewName("lnk014"))
        Directory.CreateDirectory(folder)
        ' The target file is never written, so the shortcut is created and read back for a path
        ' that does not exist on disk.
        Dim target = Path.Combine(folder, "Orologio.exe")

        ' The test expects the file to be named from the first argument plus ".lnk" and written
        ' into the folder given second.
        Assert.True(IOClass.ShortcutCreate("Orologio", folder, target, folder, target, 0))
        Assert.True(File.Exists(Path.Combine(folder, "Orologio.lnk")))
        Assert.Equal(target, IOClass.ShortcutGetTargetPath(Path.Combine(folder, "Orologio.lnk")))
        ' A missing shortcut file does not throw: the read answers with the text
        ' ReadShortcutError, which callers must compare against.
        Assert.Equal("ReadShortcutError", IOClass.ShortcutGetTargetPath(Path.Combine(folder, "Manca.lnk")))

        ' The delete takes the same name and folder as the create, not the .lnk path.
        Assert.True(IOClass.ShortcutDelete("Orologio", folder))
        Assert.False(File.Exists(Path.Combine(folder, "Orologio.lnk")))
    End Sub

End Class
