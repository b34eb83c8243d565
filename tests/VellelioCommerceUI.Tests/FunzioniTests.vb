Imports Vellelio.Commerce.UI
Imports Xunit

''' <summary>Formatted texts joined (FunzioniSharedClass.RichTextConcatena).</summary>
Public Class FunzioniTests

    <Fact>
    Public Sub TheSecondTextsBodyFollowsTheFirstWithinOneDocument()
        Dim primo As New RichTextBox With {.Text = "Prima riga"}
        Dim secondo As New RichTextBox With {.Text = "Seconda riga"}
        ' Arguments go in reverse: the text passed second (primo) comes first in the joined
        ' document, as the assert shows.
        Dim unito As New RichTextBox With {.Rtf = FunzioniSharedClass.RichTextConcatena(secondo.Rtf, primo.Rtf)}
        Assert.Equal({"Prima riga", "Seconda riga"}, unito.Text.Split({vbLf}, StringSplitOptions.RemoveEmptyEntries).Select(Function(l) l.Trim))
    End Sub

    <Fact>
    Public Sub AnEmptyFirstTextTakesTheSecondWithoutItsMark()
        ' When the second argument is empty, the result is the first argument with its leading
        ' "###RichText###" mark removed.
        Assert.Equal("{\rtf1 A}", FunzioniSharedClass.RichTextConcatena("###RichText###{\rtf1 A}", ""))
    End Sub

End Class
