Imports System.ComponentModel

Namespace UI.Design

    ''' <summary>
    ''' Panel along the bottom of the designer holding its horizontal scroll bar; the bar's Scroll
    ''' events are raised as HorizontalScroll.
    ''' </summary>
    <ToolboxItem(False)> _
    Public Class HScrollBarPanel
        Inherits Panel

        Friend WithEvents HScrollBar As System.Windows.Forms.HScrollBar

        Public Shadows Event HorizontalScroll(ByVal sender As Object, ByVal e As ScrollEventArgs)

        Public Sub New()
            MyBase.New()
            Me.HScrollBar = New System.Windows.Forms.HScrollBar
            Me.HScrollBar.Dock = DockStyle.Fill
            Me.HScrollBar.Name = "HScrollBar"
            Me.Controls.Add(Me.HScrollBar)
        End Sub

        Private Sub HScrollBar_Scroll(ByVal sender As Object, ByVal e As ScrollEventArgs) Handles HScrollBar.Scroll
            RaiseEvent HorizontalScroll(Me, e)
        End Sub

    End Class

    ''' <summary>
    ''' Panel along the right of the designer holding its vertical scroll bar; the bar's Scroll
    ''' events are raised as VerticalScroll. With AdViewFooter the bar leaves free, at the bottom,
    ''' the square where it meets the horizontal bar.
    ''' </summary>
    <ToolboxItem(False)> _
    Public Class VScrollBarPanel
        Inherits Panel

        Friend WithEvents VScrollBar As System.Windows.Forms.VScrollBar
        Private _footer As Panel
        Private _viewFooter As Boolean

        Public Shadows Event VerticalScroll(ByVal sender As Object, ByVal e As ScrollEventArgs)

        Public Sub New()
            MyBase.New()
            Me.VScrollBar = New System.Windows.Forms.VScrollBar
            Me.VScrollBar.Dock = DockStyle.Fill
            Me.VScrollBar.Name = "VScrollBar"
            Me._footer = New Panel
            Me._footer.Dock = DockStyle.Bottom
            ' As high as the horizontal bar's panel (DesignerEditor shows it 18 pixels high).
            Me._footer.Height = 18
            Me._footer.Visible = False
            Me.Controls.Add(Me.VScrollBar)
            Me.Controls.Add(Me._footer)
        End Sub

        <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
        Public Property AdViewFooter() As Boolean
            Get
                Return _viewFooter
            End Get
            Set(ByVal value As Boolean)
                _viewFooter = value
                Me._footer.Visible = value
            End Set
        End Property

        Private Sub VScrollBar_Scroll(ByVal sender As Object, ByVal e As ScrollEventArgs) Handles VScrollBar.Scroll
            RaiseEvent VerticalScroll(Me, e)
        End Sub

    End Class

End Namespace
