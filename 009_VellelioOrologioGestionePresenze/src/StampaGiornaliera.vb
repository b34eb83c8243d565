' Exposes the report resource StampaGiornaliera.rpt as a typed ReportClass and offers a cacheable
' wrapper for it. StampaGiornaliera names its embedded resource and gives named access to the
' report's sections by position. CachedStampaGiornaliera implements ICachedReport, so a Crystal
' Reports viewer can request fresh StampaGiornaliera instances through CreateReport and cache them
' under the library's default key and timeout. Every property setter in both classes ignores its
' value.
Option Strict On
Option Explicit On

Imports CrystalDecisions.Windows.Forms
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.ComponentModel

''' <summary>
''' Typed report whose content comes from the embedded StampaGiornaliera.rpt resource named below.
''' </summary>
Public Class StampaGiornaliera
  Inherits ReportClass
  Public Sub New()
  End Sub

  ''' <summary>
  ''' This is the resource name the report engine loads. The setter is a no-op, so assignments never
  ''' change which report is used.
  ''' </summary>
  Public Overrides Property ResourceName() As String
    Get
      Return "StampaGiornaliera.rpt"
    End Get
    Set(ByVal value As String)
      ' Do nothing
    End Set
  End Property

  ''' <summary>
  ''' Always True; writes are discarded.
  ''' </summary>
  Public Overrides Property NewGenerator() As Boolean
    Get
      Return True
    End Get
    Set(ByVal value As Boolean)
      ' Do nothing
    End Set
  End Property

  ''' <summary>
  ''' Returns the same bare file name as ResourceName.
  ''' </summary>
  Public Overrides Property FullResourceName() As String
    Get
      Return "StampaGiornaliera.rpt"

    End Get
    Set(ByVal value As String)
      ' Do nothing
    End Set
  End Property

  ''' <summary>
  ''' The section properties map fixed indices of ReportDefinition.Sections in layout order. If the
  ''' .rpt gains, loses or reorders sections, these names point to the wrong section or the index
  ''' fails. Browsable(False) and Hidden serialization keep them out of the property grid and
  ''' designer code.
  ''' </summary>
  <Browsable(False), DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
  Public ReadOnly Property Section1() As CrystalDecisions.CrystalReports.Engine.Section
    Get
      Return Me.ReportDefinition.Sections(0)
    End Get
  End Property

  <Browsable(False), DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
  Public ReadOnly Property Section2() As CrystalDecisions.CrystalReports.Engine.Section
    Get
      Return Me.ReportDefinition.Sections(1)
    End Get
  End Property

  ''' <summary>
  ''' Index 2 is the group header, sitting between the sections at indices 1 and 3.
  ''' </summary>
  <Browsable(False), DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
  Public ReadOnly Property GroupHeaderSection1() As CrystalDecisions.CrystalReports.Engine.Section
    Get
      Return Me.ReportDefinition.Sections(2)
    End Get
  End Property

  <Browsable(False), DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
  Public ReadOnly Property Section3() As CrystalDecisions.CrystalReports.Engine.Section
    Get
      Return Me.ReportDefinition.Sections(3)
    End Get
  End Property

  ''' <summary>
  ''' Index 4 is the group footer that closes the group opened at index 2.
  ''' </summary>
  <Browsable(False), DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
  Public ReadOnly Property GroupFooterSection1() As CrystalDecisions.CrystalReports.Engine.Section
    Get
      Return Me.ReportDefinition.Sections(4)
    End Get
  End Property

  <Browsable(False), DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
  Public ReadOnly Property Section4() As CrystalDecisions.CrystalReports.Engine.Section
    Get
      Return Me.ReportDefinition.Sections(5)
    End Get
  End Property

  <Browsable(False), DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
  Public ReadOnly Property Section5() As CrystalDecisions.CrystalReports.Engine.Section
    Get
      Return Me.ReportDefinition.Sections(6)
    End Get
  End Property

End Class

' Provides a non-disposable wrapper for StampaGiornaliera
<ToolboxBitmap(GetType(ExportOptions), "report.bmp")> _
Public Class CachedStampaGiornaliera
  Inherits Component
  Implements ICachedReport

  ''' <summary>
  ''' Reports caching as always allowed, whatever is assigned.
  ''' </summary>
  Public Overridable Property IsCacheable() As Boolean Implements ICachedReport.IsCacheable
    Get
      Return True
    End Get
    Set(ByVal value As Boolean)
      ' do nothing
    End Set
  End Property

  ''' <summary>
  ''' Always False, so cached instances do not share database logon information.
  ''' </summary>
  Public Overridable Property ShareDBLogonInfo() As Boolean Implements ICachedReport.ShareDBLogonInfo
    Get
      Return False
    End Get
    Set(ByVal value As Boolean)
      'do nothing
    End Set
  End Property


  ''' <summary>
  ''' Uses the library's default timeout; setting a value has no effect.
  ''' </summary>
  Public Overridable Property CacheTimeOut() As System.TimeSpan Implements ICachedReport.CacheTimeOut
    Get
      Return CachedReportConstants.DEFAULT_TIMEOUT
    End Get
    Set(ByVal value As TimeSpan)
      ' do nothing
    End Set
  End Property

  ''' <summary>
  ''' Each call builds a new report and hands it this component's Site, so the report sees the same
  ''' designer or container context as the wrapper.
  ''' </summary>
  Public Overridable Function CreateReport() As ReportDocument Implements ICachedReport.CreateReport
    Dim rpt As New StampaGiornaliera
    rpt.Site = Me.Site
    Return rpt
  End Function


  Public Overridable Function GetCustomizedCacheKey(ByVal request As RequestContext) As String Implements ICachedReport.GetCustomizedCacheKey
    'The default cache key is produced internally by CrystalReports, using the report name and 
    'any report parameters provided in the request - only a non-null return value from GetCustomizedCachedKey 
    'should be used if the default caching mechanism is inappropriate.
    Dim keyNullo As String = Nothing
    'In this case, do nothing - just use the default mechanism
    Return keyNullo
  End Function


End Class
