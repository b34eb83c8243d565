' Stands in for Crystal Reports for .NET (CrystalDecisions.CrystalReports.Engine.ReportClass): the
' base of the project's generated report classes. Their .rpt layouts are not loaded: a report class
' renders the data it holds as plain tables.
Option Strict On

Namespace CrystalDecisions.CrystalReports.Engine

    Public Class ReportClass
        Inherits ReportDocument

        Public Sub New()
            MyBase.New()
            _isLoaded = True
        End Sub

        ''' <summary>The layout's file name, e.g. "StampaGiornaliera.rpt".</summary>
        Public Overridable Property ResourceName() As String
            Get
                Return Me.GetType().Name & ".rpt"
            End Get
            Set(ByVal value As String)
            End Set
        End Property

        Public Overridable Property NewGenerator() As Boolean
            Get
                Return True
            End Get
            Set(ByVal value As Boolean)
            End Set
        End Property

        ''' <summary>The layout's embedded resource name, e.g. "Vellelio.Spool.X.rpt".</summary>
        Public Overridable Property FullResourceName() As String
            Get
                Return ResourceName
            End Get
            Set(ByVal value As String)
            End Set
        End Property

        Friend Overrides Function LayoutFileName() As String
            Return ResourceName
        End Function

    End Class

End Namespace
