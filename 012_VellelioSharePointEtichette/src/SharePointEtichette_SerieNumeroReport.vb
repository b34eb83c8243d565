Option Strict On
Option Explicit On

Imports CrystalDecisions.CrystalReports.Engine

''' <summary>
''' Typed report over the embedded SharePointEtichette_SerieNumeroReport.rpt: a document label with
''' the document key (ChiaveDocumento) over the barcode (Stampa_SerieNumero),
''' filled from the Etichetta table of SharePointEtichettaDataset.
''' The property setters below ignore any value assigned.
''' </summary>
Public Class SharePointEtichette_SerieNumeroReport
  Inherits ReportClass
  Public Sub New()
  End Sub

  Public Overrides Property ResourceName() As String
    Get
      Return "SharePointEtichette_SerieNumeroReport.rpt"
    End Get
    Set(ByVal value As String)
      ' Do nothing
    End Set
  End Property

  Public Overrides Property NewGenerator() As Boolean
    Get
      Return True
    End Get
    Set(ByVal value As Boolean)
      ' Do nothing
    End Set
  End Property

  Public Overrides Property FullResourceName() As String
    Get
      Return "Vellelio.SharePoint.Etichette.SharePointEtichette_SerieNumeroReport.rpt"
    End Get
    Set(ByVal value As String)
      ' Do nothing
    End Set
  End Property

End Class
