Imports System.Drawing.Printing

Namespace Report
Friend Class FdComboBoxPrinters
    Inherits System.Windows.Forms.ComboBox

#Region " Codice generato da Progettazione Windows Form "

    Public Sub New()
        MyBase.New()

        'Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()

        'Aggiungere le eventuali istruzioni di inizializzazione successive a InitializeComponent()
        FdInitialize()
    End Sub

#End Region

    ''' <summary>
    ''' Name is the primary key, so a duplicate printer name makes Rows.Add throw.
    ''' </summary>
    Protected Sub FdInitialize()

        ' Cicla tutte le stampanti installate
        For Each installedPrinter As String In System.Drawing.Printing.PrinterSettings.InstalledPrinters
            ' Crea una nuova riga
            Dim printerRow As DataRow = dtbPrinters.NewRow

            ' Imposta il nome della stampante
            printerRow.Item(dclName.ColumnName) = installedPrinter

            ' Scompone il nome della stampante in computer/printername
            ' ed imposta i relativi valori
            Dim strNames() As String = installedPrinter.Split(New Char() {"\"c})

            If strNames.Length = 1 Then
                ' Stampante locale
                printerRow.Item(dclLocal.ColumnName) = True
                printerRow.Item(dclPrinterName.ColumnName) = installedPrinter
                printerRow.Item(dclDescription.ColumnName) = installedPrinter
            Else
                ' Stampante remota
                printerRow.Item(dclLocal.ColumnName) = False
                ' "\\server\printer" splits into "", "", "server", "printer", so the last part is
                ' the printer and the one before it is the computer.
                printerRow.Item(dclPrinterName.ColumnName) = strNames(strNames.Length - 1)
                printerRow.Item(dclComputerName.ColumnName) = strNames(strNames.Length - 2)
                printerRow.Item(dclDescription.ColumnName) = _
                    printerRow.Item(dclPrinterName.ColumnName).ToString + _
                    " su " + _
                    printerRow.Item(dclComputerName.ColumnName).ToString
            End If

            ' Aggiunge la riga alla tabella
            dtbPrinters.Rows.Add(printerRow)
        Next
    End Sub

    Protected Overloads Overrides Sub OnDrawItem(ByVal e As System.Windows.Forms.DrawItemEventArgs)
        Dim sbrText As New SolidBrush(e.ForeColor)

        e.DrawBackground()

        ' e.Index is -1 when drawing the closed box with nothing selected; that is where the
        ' notice for an empty list goes.
        If e.Index >= 0 Then
            ' Recupera la descrizione dell'elemento
            Dim strDescription As String
            strDescription = DirectCast(Items(e.Index), DataRowView) _
            .Row.Item(dclDescription).ToString

            ' Disegna la descrizione
            e.Graphics.DrawString( _
                strDescription, _
                Font, _
                sbrText, _
                e.Bounds.X + imlMain.ImageSize.Width, _
                e.Bounds.Y)

            ' Disegna l'icona dell'immagine associata
            If CType(dtbPrinters.Rows(e.Index).Item(dclLocal), Boolean) Then
                ' Image 0 is the local icon and image 1 the network icon, so imlMain must hold at
                ' least two images. Rows(e.Index) matches Items(e.Index) only while the bound view
                ' stays unsorted and unfiltered.
                imlMain.Draw(e.Graphics, e.Bounds.X, e.Bounds.Y, 0)
            Else
                imlMain.Draw(e.Graphics, e.Bounds.X, e.Bounds.Y, 1)
            End If
        Else
            If Me.Items.Count = 0 Then
                ' Non ci sono stampanti installate
                e.Graphics.DrawString( _
                    "(Nessuna stampante installata)", _
                    Font, _
                    sbrText, _
                    e.Bounds.X + imlMain.ImageSize.Width, _
                    e.Bounds.Y)
            End If
        End If

        e.DrawFocusRectangle()

        sbrText.Dispose()
        sbrText = Nothing
    End Sub

End Class
End Namespace
