Imports System.IO
Imports System.Text
Imports Vellelio.Utilities
Imports Xunit

''' <summary>
''' Numbers in words, the fixed-width text writer and the log file with its outcome in the
''' name (012 writes its label runs with it).
''' </summary>
Public Class TextToolsTests

    ''' <summary>
    ''' The cases cover the elision in 21 (venti + uno), mille against mila (1234, 21000), milione
    ''' singular and plural (1000000, 2000500), and 101001 built as centouno + mila + uno.
    ''' </summary>
    <Theory>
    <InlineData(21, "ventuno")>
    <InlineData(1234, "milleduecentotrentaquattro")>
    <InlineData(21000, "ventunomila")>
    <InlineData(1000000, "unmilione")>
    <InlineData(2000500, "duemilionicinquecento")>
    <InlineData(101001, "centounomilauno")>
    Public Sub NumbersAreWrittenInItalianWords(ByVal number As Integer, ByVal words As String)
        Assert.Equal(words, FdFunzioniShared.ConvertiNumeroInLettere(number, "", "", "", ",", False))
    End Sub

    <Fact>
    Public Sub TheWriterPadsEachFieldToItsWidth()
        ' GetTempFileName creates an empty file, and the whole file is compared below, so the
        ' expected text is exactly what the writer wrote.
        Dim file = Path.GetTempFileName()
        Using writer As New TextFileWriter
            writer.Open(file, False, Encoding.UTF8)
            ' "42" in width 5, filled with '0' on the left, gives 00042.
            writer.WriteString("42", 5, "0"c, TextFileWriter.FillTypeEnum.Left, False)
            ' "Rossi" is 5 characters, so filling it on the right to width 8 adds three spaces,
            ' the fill character when none is given.
            writer.WriteString("Rossi", 8, TextFileWriter.FillTypeEnum.Right)
            ' A value longer than its width is cut: the 12 characters of "Bianchissimo" become
            ' "Bianch".
            writer.WriteString("Bianchissimo", 6)
            ' The date is written with its format only, 20240305, with no padding.
            writer.WriteDate(New Date(2024, 3, 5), "yyyyMMdd")
            ' The line end is vbCrLf, the only line break in the file.
            writer.WriteLineEnd()
        End Using
        Assert.Equal("00042Rossi   Bianch20240305" & vbCrLf, IO.File.ReadAllText(file))
    End Sub

    <Fact>
    Public Sub AFieldAsLongAsItsWidthIsWritten()
        Dim file = Path.GetTempFileName()
        Using writer As New TextFileWriter
            writer.Open(file, False, Encoding.UTF8)
            ' A value exactly as long as its width is written unchanged, and the call returns
            ' True.
            Assert.True(writer.WriteString("12345", 5, "0"c, TextFileWriter.FillTypeEnum.Left, False))
            ' "AB" is padded to width 3; without WriteLineEnd the file ends right after the
            ' trailing space.
            writer.WriteString("AB", 3, TextFileWriter.FillTypeEnum.Right)
        End Using
        Assert.Equal("12345AB ", IO.File.ReadAllText(file))
    End Sub

    <Fact>
    Public Sub ARepeatedRunWithTheSameOutcomeKeepsItsLog()
        Dim folder = Path.Combine(Path.GetTempPath(), StandIn.NewName("log014"))
        Directory.CreateDirectory(folder)
        For Each articolo In {"A1", "A2"}
            ' Start is called once for each article with the same name and folder; a single file
            ' holding both messages is expected, so the second pass appends to the file already
            ' renamed "ERRORE - Prova.log".
            LogClass.Start(False, "Prova", "Prova.log", folder, False, 70, #1/1/2000#, True)
            LogClass.ScriviErrore("Articolo non trovato " & articolo)
            ' Setting Esito is what renames the file with the outcome as a prefix.
            LogClass.Esito = LogClass.EsitoEnum.ERRORE
        Next

        Assert.Equal({"ERRORE - Prova.log"}, Directory.GetFiles(folder).Select(Function(f) Path.GetFileName(f)).ToArray())
        Dim text = IO.File.ReadAllText(Path.Combine(folder, "ERRORE - Prova.log"))
        Assert.Contains("Articolo non trovato A1", text)
        Assert.Contains("Articolo non trovato A2", text)
    End Sub

    <Fact>
    Public Sub TheLogFileIsRenamedWithTheWorstOutcome()
        Dim folder = Path.Combine(Path.GetTempPath(), StandIn.NewName("log014"))
        Directory.CreateDirectory(folder)
        LogClass.Start(True, "Prova", "Prova.log", folder, False, 70, #1/1/2000#, True)
        LogClass.ScriviErrore("Articolo non trovato")
        LogClass.Esito = LogClass.EsitoEnum.ERRORE
        ' WARNING after ERRORE does not lower the outcome: the name keeps ERRORE, the worse of the
        ' two.
        LogClass.Esito = LogClass.EsitoEnum.WARNING

        Assert.Equal({"ERRORE - Prova.log"}, Directory.GetFiles(folder).Select(Function(f) Path.GetFileName(f)).ToArray())
        Dim text = IO.File.ReadAllText(Path.Combine(folder, "ERRORE - Prova.log"))
        ' The text is expected to open the log with the given name followed by "Avvio
        ' registrazione log".
        Assert.Contains("Prova - Avvio registrazione log", text)
        Assert.Contains("ERRORE", text)
        Assert.Contains("Articolo non trovato", text)
    End Sub

    <Fact>
    Public Sub AFolderGivenWithATrailingSeparatorIsCopiedWithItsSubfolders()
        Dim input = Path.Combine(Path.GetTempPath(), StandIn.NewName("copia014"))
        Directory.CreateDirectory(Path.Combine(input, "Listini", "2024"))
        IO.File.WriteAllText(Path.Combine(input, "Listini", "2024", "base.txt"), "prezzi")

        ' With the trailing separator on the source, the relative paths Listini/2024 must still be
        ' rebuilt under the sibling folder ending in "-copia".
        FdFunzioniShared.CopiaDirectory(input & Path.DirectorySeparatorChar, input & "-copia")

        Assert.Equal("prezzi", IO.File.ReadAllText(Path.Combine(input & "-copia", "Listini", "2024", "base.txt")))
    End Sub

End Class
