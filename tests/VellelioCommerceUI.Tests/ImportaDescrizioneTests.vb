Imports Vellelio.UI
Imports Xunit

''' <summary>
''' In a commerce program, a text box's multiline editor imports a description of the program's own
''' database (VellelioDescrizioni of VellelioCommerce), double-clicked in its list.
''' </summary>
Public Class ImportaDescrizioneTests
    Implements IDisposable

    ''' <summary>
    ''' The category from NewCode("D") keys both descriptions inserted here and deleted in Dispose.
    ''' </summary>
    Private ReadOnly _categoria As String = NewCode("D")
    Private ReadOnly _messages As New MessageBoxes

    Public Sub New()
        UseCommerceEnvironment()
        ' Two descriptions under the category; the test imports the second, "Chiuso per lavori",
        ' by double-clicking its row.
        Commerce("INSERT INTO VellelioDescrizioni (Categoria, Nome, Deposito, Postazione, Sequenza, Descrizione) VALUES (@0, 'Ferie', 1, 'root', 1, 'Chiuso per ferie'), (@0, 'Lavori', 1, 'root', 2, 'Chiuso per lavori')", _categoria)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        _messages.Dispose()
        Commerce("DELETE FROM VellelioDescrizioni WHERE Categoria = @0", _categoria)
    End Sub

    <Fact>
    Public Sub ADescriptionOfTheProgramsDatabaseIsImportedIntoTheText()
        Using form As New Form
            Dim box As New FdTextBoxExt With {.Name = "txtNote", .MaxLength = 200, .FdMaxLengthManualSet = True}
            form.Controls.Add(box)
            form.Show()
            ' The handler is in place before the middle-button press below opens the multiline
            ' editor.
            Using Answer(Of FdMultilineEditorForm)(
                Sub(f)
                    f.btnImportaDescrizione.PerformClick()
                    f.cntSearch.FdPerformSearch(False, False)
                    ' Guarded by the row count so an empty search does not fail on the row lookup;
                    ' the text assert then fails instead.
                    If f.cntSearch.FdRowsCount > 0 Then DoubleClickRow(f.cntSearch, RowIndex(f.cntSearch, "Descrizione", "Chiuso per lavori"))
                    ' Confirming writes the imported description into the box, which the assert
                    ' below checks.
                    f.btnConferma.PerformClick()
                End Sub)
                Raise(box, "OnMouseDown", New MouseEventArgs(MouseButtons.Middle, 1, 2, 2, 0))
            End Using
            Assert.Equal("Chiuso per lavori", box.Text)
        End Using
    End Sub

End Class
