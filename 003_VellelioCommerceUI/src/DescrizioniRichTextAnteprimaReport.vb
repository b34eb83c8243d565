Imports CrystalDecisions.CrystalReports.Engine

''' <summary>
''' Typed report of the preview in DescrizioniRichTextForm over
''' DescrizioniRichTextAnteprimaReport.rpt, fed with a DescrizioniRichTextAnteprimaDataset.
''' The property setters below ignore any value assigned.
''' </summary>
Public Class DescrizioniRichTextAnteprimaReport
    Inherits ReportClass

    Public Sub New()
    End Sub

    Public Overrides Property ResourceName() As String
        Get
            Return "DescrizioniRichTextAnteprimaReport.rpt"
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
            Return "Vellelio.Commerce.UI.DescrizioniRichTextAnteprimaReport.rpt"
        End Get
        Set(ByVal value As String)
            ' Do nothing
        End Set
    End Property

End Class
