Imports System.ComponentModel

''' <summary>
''' Button of the MDI shell's toolbar (myToolbar). Its image is the shell's icon of index
''' ImageIndex (FdMDIContainerForm.FdGetIcon); Click carries the parameters given to PerformClick.
''' </summary>
Public Class myToolbarButton
    Inherits Button

    Private _imageIndex As Integer = -1

    Public Shadows Event Click(ByVal sender As Object, ByVal e As Vellelio.MDIEnv.ToolbarButtonClickEventArgs)

    Public Sub New()
        MyBase.New()
        Me.TextImageRelation = TextImageRelation.ImageAboveText
    End Sub

    <DefaultValue(-1)> _
    Public Shadows Property ImageIndex() As Integer
        Get
            Return _imageIndex
        End Get
        Set(ByVal value As Integer)
            _imageIndex = value
        End Set
    End Property

    ''' <summary>
    ''' Clicks the button handing params to the Click handlers.
    ''' </summary>
    Public Overloads Sub PerformClick(ByVal params As Object)
        If Me.Enabled Then RaiseEvent Click(Me, New Vellelio.MDIEnv.ToolbarButtonClickEventArgs(Me, params))
    End Sub

    Protected Overrides Sub OnClick(ByVal e As System.EventArgs)
        MyBase.OnClick(e)
        RaiseEvent Click(Me, New Vellelio.MDIEnv.ToolbarButtonClickEventArgs(Me, Nothing))
    End Sub

End Class

''' <summary>
''' Toolbar of the MDI shell: a row of myToolbarButton controls, in the order of Buttons, laid out
''' again by Redraw with the shell's parameters (button size, borders, separator width, text
''' alignment, display mode).
''' </summary>
Public Class myToolbar
    Inherits Panel

    Private _buttons As ButtonCollection

    Public Sub New()
        MyBase.New()
        _buttons = New ButtonCollection(Me)
    End Sub

    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Buttons() As ButtonCollection
        Get
            Return _buttons
        End Get
    End Property

    ''' <summary>
    ''' Lays the buttons out from left to right and sets their images and texts.
    ''' </summary>
    Public Sub Redraw()
        Dim shell As Vellelio.MDIEnv.FdMDIContainerForm = TryCast(Me.FindForm(), Vellelio.MDIEnv.FdMDIContainerForm)
        Dim sizeX As Integer = 16, sizeY As Integer = 16
        Dim borderLeft As Integer = 4, borderTop As Integer = 4, borderRight As Integer = 4, borderBottom As Integer = 4
        Dim separator As Integer = 2
        Dim displayMode As Enums.ToolbarDisplayMode = Enums.ToolbarDisplayMode.TextAndImage
        Dim textAlign As ContentAlignment = ContentAlignment.BottomCenter
        ' The shell's parameters are read once its handle exists: before that the shell may still
        ' be building them (FdMDIContainerForm.Initialize adds its exit button).
        If shell IsNot Nothing AndAlso shell.IsHandleCreated Then
            With shell.FdParams
                sizeX = .ToolbarButtonSizeX : sizeY = .ToolbarButtonSizeY
                borderLeft = .ToolbarBorderLeft : borderTop = .ToolbarBorderTop
                borderRight = .ToolbarBorderRight : borderBottom = .ToolbarBorderBottom
                separator = .SeparatorWidth
                displayMode = CType(.ToolbarDisplayMode, Enums.ToolbarDisplayMode)
                textAlign = CType(.ToolbarButtonTextAlign, ContentAlignment)
            End With
        End If
        Dim textHeight As Integer = If(displayMode = Enums.ToolbarDisplayMode.ImageOnly, 0, Me.Font.Height + 2)
        Dim buttonHeight As Integer = If(displayMode = Enums.ToolbarDisplayMode.TextOnly, 0, sizeY) + textHeight + 8
        Dim x As Integer = borderLeft
        Me.SuspendLayout()
        For Each button As myToolbarButton In _buttons
            If shell IsNot Nothing AndAlso displayMode <> Enums.ToolbarDisplayMode.TextOnly Then
                Dim image As Image = shell.FdGetIcon(button.ImageIndex)
                If image IsNot Nothing Then image = New Bitmap(image, sizeX, sizeY)
                button.Image = image
            Else
                button.Image = Nothing
            End If
            button.TextAlign = textAlign
            Dim width As Integer = Math.Max(sizeX + 8, If(displayMode = Enums.ToolbarDisplayMode.ImageOnly, 0, TextRenderer.MeasureText(button.Text, Me.Font).Width + 12))
            button.SetBounds(x, borderTop, width, buttonHeight)
            x += width + separator
        Next
        Me.Height = borderTop + buttonHeight + borderBottom
        Me.ResumeLayout()
    End Sub

    Protected Overrides Sub OnHandleCreated(ByVal e As System.EventArgs)
        MyBase.OnHandleCreated(e)
        Redraw()
    End Sub

    ''' <summary>
    ''' The buttons in toolbar order; adding or removing one adds or removes its control.
    ''' </summary>
    Public Class ButtonCollection
        Implements IEnumerable

        Private _owner As myToolbar
        Private _list As New List(Of myToolbarButton)

        Friend Sub New(ByVal owner As myToolbar)
            _owner = owner
        End Sub

        Public ReadOnly Property Count() As Integer
            Get
                Return _list.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As myToolbarButton
            Get
                Return _list(index)
            End Get
        End Property

        Public Function Add(ByVal button As myToolbarButton) As Integer
            _list.Add(button)
            _owner.Controls.Add(button)
            _owner.Redraw()
            Return _list.Count - 1
        End Function

        Public Sub Clear()
            For Each button As myToolbarButton In _list
                _owner.Controls.Remove(button)
            Next
            _list.Clear()
        End Sub

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return _list.GetEnumerator()
        End Function
    End Class

End Class
