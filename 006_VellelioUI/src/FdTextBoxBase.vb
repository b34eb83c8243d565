Imports System.ComponentModel

''' <summary>
''' Base of the data-entry text boxes (FdTextBoxExt, FdDateBoxExt, FdDecimalBoxExt, FdTimeBoxExt,
''' FdIntegerBoxExt): the FdModified flag, the back colour while the box has the focus and a way to
''' run validation from code.
''' </summary>
Public Class FdTextBoxBase
    Inherits TextBox

    ''' <summary>
    ''' Read and written by name through reflection by the derived boxes (FdDecimalBoxExt,
    ''' FdDateBoxExt) and by Common.Base.TextBoxCheckAndUpdateFdModified: keep the name.
    ''' </summary>
    Private _FdModified As Boolean = False
    Private _fdActiveBackColor As Color = Color.Empty
    Private _inactiveBackColor As Color = Color.Empty

    ''' <summary>
    ''' True once the user has changed the text since the box was entered. A key press raises it;
    ''' Common.Base.TextBoxCheckAndUpdateFdModified lowers it again for keys that change nothing
    ''' (navigation, copy, function keys...).
    ''' </summary>
    <Description("Il controllo è stato modificato dall'utente"), DefaultValue(False)> _
    Public Property FdModified() As Boolean
        Get
            Return _FdModified
        End Get
        Set(ByVal value As Boolean)
            _FdModified = value
        End Set
    End Property

    ''' <summary>
    ''' Back colour while the box has the focus (the user's ObjectActiveBackColor, set by the
    ''' derived boxes when the control is created). Color.Empty keeps the colour unchanged.
    ''' </summary>
    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public Property FdActiveBackColor() As Color
        Get
            Return _fdActiveBackColor
        End Get
        Set(ByVal value As Color)
            _fdActiveBackColor = value
        End Set
    End Property

    ''' <summary>
    ''' Runs the box's validation as if the focus had left it: Validating, then Validated when not
    ''' cancelled.
    ''' </summary>
    Public Sub FdPerformValidating()
        Dim e As New CancelEventArgs(False)
        OnValidating(e)
        If Not e.Cancel Then OnValidated(EventArgs.Empty)
    End Sub

    Protected Overrides Sub OnEnter(ByVal e As System.EventArgs)
        _FdModified = False
        If Not _fdActiveBackColor.IsEmpty AndAlso Not Me.ReadOnly Then
            _inactiveBackColor = Me.BackColor
            Me.BackColor = _fdActiveBackColor
        End If
        MyBase.OnEnter(e)
    End Sub

    Protected Overrides Sub OnLeave(ByVal e As System.EventArgs)
        If Not _inactiveBackColor.IsEmpty Then
            Me.BackColor = _inactiveBackColor
            _inactiveBackColor = Color.Empty
        End If
        MyBase.OnLeave(e)
    End Sub

    ''' <summary>
    ''' The derived boxes read FdModified before calling this, so they see the state before the key.
    ''' </summary>
    Protected Overrides Sub OnKeyDown(ByVal e As System.Windows.Forms.KeyEventArgs)
        If Not Me.ReadOnly Then _FdModified = True
        MyBase.OnKeyDown(e)
    End Sub

End Class
