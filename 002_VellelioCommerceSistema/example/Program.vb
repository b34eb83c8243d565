Imports System.Globalization

''' <summary>
''' Example host of 002 (a library): starts a commerce program as such a program does (its database use,
''' then 002's Env.Initialize, which starts Vellelio.Configuration.Env and reads the workstation, its
''' depot and the company from the commerce database) and calls 002's jobs: the A4 logo of the
''' workstation, an IBAN, the tax code checks. Optional arguments:
''' serie=CODE hands out the next number of that series and commits it; listino=N produttore=P
''' articolo=A prices the article on list N through dbo.ListinoGlobale (cliente=C quantita=Q: for customer C,
''' contact 0, with the discounts of its group and the article's for Q pieces).
''' </summary>
Module Program

    <STAThread>
    Function Main(ByVal args As String()) As Integer
        Vellelio.Configuration.Env.ApplicationDatabaseUse = "VellelioCommerce"
        ' The commerce database keeps no dataset version (VellelioVersione) to check.
        Vellelio.Configuration.Env.CheckApplicationDatasetVersion = False
        Dim options As New Dictionary(Of String, String)
        For Each arg As String In Env.Initialize(args)
            If arg.Contains("=") Then options(arg.Substring(0, arg.IndexOf("="c))) = arg.Substring(arg.IndexOf("="c) + 1)
        Next

        Say("Postazione {0}, deposito {1}, reparto {2}, paese {3}, nodo {4}", Env.Postazione, Env.Deposito, Env.Reparto, Env.Paese, Env.Nodo)
        Say("Ditta {0}", Ditta.codiceDitta)
        Say("Logo {0} byte", Utilities.GetLogoTopA4(Globals.DB).Length)
        Say("IBAN {0}", CalcoloIBANClass.CalcolaIBAN("05428", "11101", "123456"))
        Say("Codice fiscale RSSMRA85T10A562S {0}, partita IVA 12345678903 {1}", Utilities.CheckCodiceFiscale("RSSMRA85T10A562S"), Utilities.CheckPartitaIva("12345678903"))

        Dim db As Vellelio.Data.FdDatabase = Globals.ApplicationDatabase
        If options.ContainsKey("serie") Then
            Dim ds As New VellelioCommerce.DB.FdDataset
            Dim numero As String = Utilities.GetSerialNumber(db, ds, options("serie"))
            Utilities.SetSerialNumber(db, ds, options("serie"), numero)
            db.Commit(ds.vwSerieDettaglio)
            Say("Serie {0}: numero {1}", options("serie"), numero)
        End If
        If options.ContainsKey("listino") Then
            Using listino As New StoredProcedures.Listino(db)
                Dim cliente As Integer = If(options.ContainsKey("cliente"), CInt(options("cliente")), 0)
                Dim quantita As Decimal = If(options.ContainsKey("quantita"), Decimal.Parse(options("quantita"), CultureInfo.InvariantCulture), 1D)
                listino.AddSearchCriteria(CInt(options("listino")), CInt(options("listino")), options("produttore"), options("articolo"), cliente, 0, 0, quantita, Vellelio.Configuration.Env.Workdate)
                If listino.Execute() Then
                    Dim row As StoredProcedures.StoredProceduresSchema.ListiniOutRow = listino.GetRowOutPut(listino.GetListOutPut.Count - 1)
                    Say("Listino {0}: prezzo {1}, netto {2}", options("listino"), row.LI_Prezzo, StoredProcedures.Listino.GetPrezzoNetto(row, True, True, True, True, True, 2))
                    If cliente > 0 Then Say("Cliente {0}, quantita {1}: sconti di gruppo {2} + {3} + {4}", cliente, quantita, row.GR_Sconto1, row.GR_Sconto2, row.GR_Sconto3)
                End If
            End Using
        End If
        Return 0
    End Function

    Private Sub Say(ByVal format As String, ByVal ParamArray values() As Object)
        System.Console.WriteLine(String.Format(CultureInfo.InvariantCulture, format, values))
    End Sub

End Module
