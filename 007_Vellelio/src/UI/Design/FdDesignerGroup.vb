' A ComponentDesigner that adds a "Controls" verb to the designer's verb list when it is
' initialized. Invoking the verb opens FdDesignerGroupControlsForm as a modal dialog and hands it
' the designed component cast to FdGroupProvider.
Option Explicit On
Option Strict On
Option Infer Off

Imports System
Imports System.ComponentModel.Design

Namespace UI.Design

    Public Class FdDesignerGroup
        Inherits ComponentDesigner

#Region " Private Variables "

        ''' <summary>
        ''' The verb is created once for each designer instance, when its fields are initialized,
        ''' before Initialize adds it to Verbs.
        ''' </summary>
        Private _FdDesignerVerbControls As New DesignerVerb("Controls", AddressOf FdDesignerVerbPerformControls)

#End Region

#Region " Overrides "

        Public Overrides Sub Initialize(ByVal component As System.ComponentModel.IComponent)
            MyBase.Initialize(component)

            ' Add our custom verb to the list of verbs
            Me.Verbs.Add(_FdDesignerVerbControls)
        End Sub

#End Region

#Region " Verbs "

        Protected Overridable ReadOnly Property FdDesignerVerbControls() As DesignerVerb
            Get
                Return _FdDesignerVerbControls
            End Get
        End Property

        Protected Overridable Sub FdDesignerVerbPerformControls(ByVal sender As Object, ByVal e As EventArgs)
            Using objDesignerGroupControlsForm As New FdDesignerGroupControlsForm()

                ' The designed component must be an FdGroupProvider, or this cast throws. The
                ' Using block disposes the form after the dialog closes.
                objDesignerGroupControlsForm.FdControlsGroup = CType(Component, FdGroupProvider)
                objDesignerGroupControlsForm.ShowDialog()
            End Using
        End Sub

#End Region

    End Class

End Namespace
