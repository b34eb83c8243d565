Imports Vellelio.Commerce.Sistema
Imports Vellelio.Commerce.UI

''' <summary>
''' Example host of 003 (a library): starts a commerce program (002's Env.Initialize on the database use
''' VellelioCommerce) and shows a form with the article entry control (its search, groups, barcode,
''' price-list and info buttons) and buttons that open 003's forms nothing in the repository opens:
''' the catalogue, the search with prices, the barcode search, a customer's favourite articles, the
''' price lists of the article, the info records of the article and of a customer/supplier, the enquiry.
''' </summary>
Module Program

    <STAThread>
    Sub Main(ByVal args As String())
        Vellelio.Configuration.Env.ApplicationDatabaseUse = "VellelioCommerce"
        Vellelio.Configuration.Env.CheckApplicationDatasetVersion = False
        Env.Initialize(args)
        Application.Run(New ExampleForm)
    End Sub

End Module

Friend Class ExampleForm
    Inherits Form

    Private ReadOnly _commerce As VellelioCommerce.DB.AdDBVellelioCommerce = Globals.DB
    Private ReadOnly _articolo As New SearchProduttoreArticoloControl With {.Left = 8, .Top = 8, .Width = 760, .AdShowInfoButton = True, .AdShowListinoButton = True, .AdUseBarCode = True, .AdUseRighelloTGC = True}
    Private ReadOnly _conto As New NumericUpDown With {.Left = 8, .Top = 70, .Width = 100, .Maximum = Integer.MaxValue}
    Private ReadOnly _buttons As New FlowLayoutPanel With {.Left = 8, .Top = 100, .Width = 760, .Height = 100}

    Public Sub New()
        Text = "Vellelio.Commerce.UI"
        ClientSize = New Size(780, 210)
        _articolo.AdDatabase = _commerce.Database
        _articolo.AdDataset = _commerce.DataSet
        Controls.AddRange({_articolo, _conto, _buttons})
        AddButton("Catalogo", Sub()
                                  Using f As New SearchProduttoreArticoloCatalogoSearchForm With {.AdDBCommerce = _commerce}
                                      If f.ShowDialog(Me) = DialogResult.OK Then Scrivi(f.AdReturnProducer, f.AdReturnArticle)
                                  End Using
                              End Sub)
        AddButton("Ricerca con listini", Sub()
                                             Using f As New SearchProduttoreArticoloConListiniSearchForm With {.AdDatabase = _commerce.Database, .AdDataset = _commerce.DataSet, .AdTableName = "vwArticoli"}
                                                 If f.ShowDialog(Me) = DialogResult.OK AndAlso f.AdSelectedRow IsNot Nothing Then Scrivi(f.AdSelectedRow("Produttore").ToString, f.AdSelectedRow("Articolo").ToString)
                                             End Using
                                         End Sub)
        AddButton("Codici a barre", Sub() _articolo.AdTextBoxBarCode.Focus())
        AddButton("Articoli preferiti", Sub()
                                            Using f As New SearchProduttoreArticolo_ArticoliPreferitiForm With {
                                                .DatabaseSoloPerConnessione = _commerce.Database, .ArticoliPreferitiConto = CInt(_conto.Value), .ArticoliPreferitiClienteOFornitore = "C",
                                                .ArticoliPreferitiDettaglioDescrizione = "Articoli preferiti", .ArticoliPreferitiGiorniStorico = 365, .ArticoliPreferitiPercentualeHeightPannelloStorico = 50}
                                                f.ShowDialog(Me)
                                                If f.Articolo <> "" Then Scrivi(f.Produttore, f.Articolo)
                                            End Using
                                        End Sub)
        AddButton("Listini", Sub() _articolo.FdButtonListinoPerformClick())
        AddButton("Info articolo", Sub() _articolo.FdButtonInfoPerformClick())
        AddButton("Info cliente", Sub() Info.SoggettiInformazioniManager.VisualizeInfoCliente(_commerce.Database, _commerce.DataSet, Cliente(), "Esempio", False))
        AddButton("Indagine", Sub() IndagineInformazioniManager.Lancio(_commerce, Me))
        _articolo.Visible = True
    End Sub

    Private Sub AddButton(ByVal text As String, ByVal action As Action)
        Dim button As New Button With {.Text = text, .AutoSize = True}
        AddHandler button.Click, Sub() action()
        _buttons.Controls.Add(button)
    End Sub

    ''' <summary>The article chosen goes into the entry control, validated as typed.</summary>
    Private Sub Scrivi(ByVal produttore As String, ByVal articolo As String)
        _articolo.AdTextBoxProducer.Text = produttore
        _articolo.AdTextBoxArticle.Text = articolo
        _articolo.AdValidateArticle()
    End Sub

    Private Function Cliente() As DataRow
        Return _commerce.Database.Read(_commerce.DataSet.vwClienti, CInt(_conto.Value), 0)
    End Function

End Class
