Imports System.ComponentModel

Namespace UI.Design

    ''' <summary>
    ''' Strip along the top of the designer holding the horizontal Ruler (lblHRuler), which fills it.
    ''' </summary>
    <ToolboxItem(False)> _
    Public Class HRulerControl
        Inherits Panel

        Friend WithEvents lblHRuler As Ruler

        Public Sub New()
            MyBase.New()
            Me.lblHRuler = New Ruler
            ' The direction resizes the ruler, so it is set before the docking.
            Me.lblHRuler.AdDirection = Ruler.DirectionTypes.HorizontalTop
            Me.lblHRuler.Dock = DockStyle.Fill
            Me.lblHRuler.Name = "lblHRuler"
            Me.Controls.Add(Me.lblHRuler)
        End Sub

    End Class

    ''' <summary>
    ''' Strip along the left of the designer holding the vertical Ruler (lblVRuler), which fills it.
    ''' </summary>
    <ToolboxItem(False)> _
    Public Class VRulerControl
        Inherits Panel

        Friend WithEvents lblVRuler As Ruler

        Public Sub New()
            MyBase.New()
            Me.lblVRuler = New Ruler
            Me.lblVRuler.AdDirection = Ruler.DirectionTypes.VerticalLeft
            Me.lblVRuler.Dock = DockStyle.Fill
            Me.lblVRuler.Name = "lblVRuler"
            Me.Controls.Add(Me.lblVRuler)
        End Sub

    End Class

End Namespace
