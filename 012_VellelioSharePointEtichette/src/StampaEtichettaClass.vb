' Prints a one-row label on a named printer. Each method fills a fresh dataset row with text and a
' barcode image generated from the tick value, then passes the report and dataset to the immediate
' spool. The two methods differ only in the report used and in whether the row carries a document
' key or two text lines.
Option Strict On
Option Explicit On
Imports Vellelio.Diagnostic.LogClass
Imports Vellelio.Configuration.ConfigurazioneClass.ConfigurazioneDBMSClass
Imports DB.SelveLia.TabelleClass

Imports System.Data.SqlClient

Public Class StampaEtichettaClass

	Public Shared Sub Stampa_SerieNumero(ByVal stampante As String, ByVal serie_numero As String, ByVal tick As Decimal)

		Dim ds As New SharePointEtichettaDataset

		Dim rw As SharePointEtichettaDataset.EtichettaRow
		rw = ds.Etichetta.NewEtichettaRow
		rw.ChiaveDocumento = serie_numero
		' The barcode encodes the unformatted tick, so a value with decimals is encoded with them,
		' while the printed text below is rounded.
		rw.Barcode = Vellelio.Utilities.EAN_UCC_128Class.GeneraImmagineBarcode(tick.ToString, 1, 80)
		' The pattern adds group separators and drops decimals, so with an invariant culture
		' 1234567.8 prints as "1,234,568".
		rw.BarcodeInString = tick.ToString("0,000")

		ds.Etichetta.AddEtichettaRow(rw)

		Dim report As New SharePointEtichette_SerieNumeroReport
		Vellelio.Spool.GestioneSpoolImmediato.ImmediataStampa(report, stampante, ds, CrystalDecisions.Shared.PaperOrientation.DefaultPaperOrientation, 1, 0, 999999, Nothing)

	End Sub

	Public Shared Sub Stampa_MoltiDati(ByVal stampante As String, ByVal riga1 As String, ByVal riga2 As String, ByVal tick As Decimal)

		Dim ds As New SharePointEtichettaDataset

		Dim rw As SharePointEtichettaDataset.EtichettaRow
		rw = ds.Etichetta.NewEtichettaRow
		rw.Riga1 = riga1
		rw.Riga2 = riga2
		rw.Barcode = Vellelio.Utilities.EAN_UCC_128Class.GeneraImmagineBarcode(tick.ToString, 1, 80)
		rw.BarcodeInString = tick.ToString("0,000")

		ds.Etichetta.AddEtichettaRow(rw)

		Dim report As New SharePointEtichette_MoltiDatiReport
		Vellelio.Spool.GestioneSpoolImmediato.ImmediataStampa(report, stampante, ds, CrystalDecisions.Shared.PaperOrientation.DefaultPaperOrientation, 1, 0, 999999, Nothing)

	End Sub

End Class
