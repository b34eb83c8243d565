''' <summary>
''' Example host of 005 (a library): a form with the database comparer (DatabaseComparerControl: the two
''' connections; Compare, which opens the changes to align) and buttons for the jobs no form of
''' 005 starts: Elenco database (DatabaseListControl), Copia dataset (the dataset named in the box from
''' the source to the destination), Fuori dai dataset, and on the source's server Crea/Elimina
''' database and Chiudi connessioni of the database named in the box (FdSQLDMO). The servers offered are
''' those of the environment variable SQLDMO_SERVERS (the SQL-DMO stand-in's setting).
''' </summary>
Module Program

    <STAThread>
    Function Main(ByVal args As String()) As Integer
        Dim confronto As New DatabaseComparerControl With {.Dock = DockStyle.Fill}
        Dim nome As New TextBox With {.Width = 160}
        Dim esito As New TextBox With {.Dock = DockStyle.Bottom, .Height = 120, .Multiline = True, .ScrollBars = ScrollBars.Vertical}
        Dim pulsanti As New FlowLayoutPanel With {.Dock = DockStyle.Bottom, .Height = 64}
        Dim form As New Form With {.Text = "Vellelio.DBComparer", .ClientSize = New Size(820, 720)}
        form.Controls.AddRange({confronto, pulsanti, esito})
        pulsanti.Controls.Add(nome)
        Dim messaggio As String = ""
        Dim apri = Sub(testo As String, azione As Action)
                       Dim button As New Button With {.Text = testo, .AutoSize = True}
                       AddHandler button.Click, Sub()
                                                    messaggio = ""
                                                    azione()
                                                    esito.Text = messaggio
                                                End Sub
                       pulsanti.Controls.Add(button)
                   End Sub
        apri("Elenco database", Sub()
                                    Using elenco As New Form With {.Text = "Elenco database", .ClientSize = New Size(640, 480)}
                                        elenco.Controls.Add(New DatabaseListControl With {.Dock = DockStyle.Fill})
                                        elenco.ShowDialog(form)
                                    End Using
                                End Sub)
        apri("Copia dataset", Sub() Common.AlignSourceDestinationDataset(nome.Text, confronto.AdSourceInfo, confronto.AdDestinationInfo))
        apri("Fuori dai dataset", Sub() messaggio = String.Join(vbCrLf, Common.GetDatabaseObjectsNotInDatasets(confronto.AdSourceInfo).Select(Function(r) r.OggettoTipo & " " & r.OggettoNome)) & vbCrLf & vbCrLf &
                                                    String.Join(vbCrLf, Common.GetDatasetObjectsNotInDatabase(confronto.AdSourceInfo).Select(Function(r) r.OggettoNome)))
        apri("Crea database", Sub() If FdSQLDMO.CreateDatabase(confronto.AdSourceInfo.Server, nome.Text, "", messaggio) Then messaggio = nome.Text)
        apri("Elimina database", Sub() If FdSQLDMO.DeleteDatabase(confronto.AdSourceInfo.Server, nome.Text, messaggio) Then messaggio = nome.Text)
        apri("Chiudi connessioni", Sub() FdSQLDMO.ProcessKill(nome.Text, confronto.AdSourceInfo.Server))
        Application.Run(form)
        Return 0
    End Function

End Module
