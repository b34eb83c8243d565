' Gives code typed access to the monthly report's layout. The two name properties tell the base
' ReportClass which embedded layout to use. The section properties reach into that layout's
' ReportDefinition.Sections by fixed position. No data is read or bound here.
Option Strict On
Option Explicit On

Imports CrystalDecisions.Windows.Forms
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.ComponentModel

''' <summary>
''' Typed report over the embedded StampaMensile.rpt: the monthly punches, one block per person
''' (StampaMensileDataset). The property setters below ignore any value assigned.
''' </summary>
Public Class StampaMensile
  Inherits ReportClass
  ''' <summary>
  ''' Nothing is set up here: the layout is located through ResourceName and FullResourceName.
  ''' </summary>
  Public Sub New()
  End Sub

  ''' <summary>
  ''' Both names are the bare file name, so the embedded resource has to be found under exactly this
  ''' name.
  ''' </summary>
  Public Overrides Property ResourceName() As String
    Get
      Return "StampaMensile.rpt"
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
      Return "StampaMensile.rpt"

    End Get
    Set(ByVal value As String)
      ' Do nothing
    End Set
  End Property

  ''' <summary>
  ''' Each section property returns the section at a fixed index: Section1 is 0 and Section5 is 6.
  ''' Reordering sections in the .rpt silently changes what each property returns. The attributes
  ''' keep them out of the property grid and out of designer-written code.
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

  <Browsable(False), DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
  Public ReadOnly Property GroupHeaderSection1() As CrystalDecisions.CrystalReports.Engine.Section
    Get
      ' Index 2, paired with the footer at index 4; Section3, between them, is the part repeated
      ' within each group.
      Return Me.ReportDefinition.Sections(2)
    End Get
  End Property

  <Browsable(False), DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
  Public ReadOnly Property Section3() As CrystalDecisions.CrystalReports.Engine.Section
    Get
      Return Me.ReportDefinition.Sections(3)
    End Get
  End Property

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
