Imports System.ComponentModel

Namespace UI
    ''' <summary>
    ''' Item whose control's Text becomes the whole SQL fragment, with no column. A missing control
    ''' or empty Text adds nothing.
    ''' </summary>
    <ToolboxBitmap(GetType(FdSqlFilterItemStatement))> _
    Public Class FdSqlFilterItemStatement
        Inherits FdSqlFilterItemBase

        ''' <summary>
        ''' Designer constructor: it builds the item, then adds it to the given container.
        ''' </summary>
        Public Sub New(ByVal Container As System.ComponentModel.IContainer)
            Me.New()
            Container.Add(Me)
        End Sub
        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' Any control works; FdAddSqlFilter reads only its Text property.
        ''' </summary>
        Private _FdControl As System.Windows.Forms.IWin32Window
        <Vellelio.ComponentModel.FdCategory()> _
        <Description("Controllo contenente lo statement Sql.")> _
        Public Property FdControl() As System.Windows.Forms.IWin32Window
            Get
                Return _FdControl
            End Get
            Set(ByVal Value As System.Windows.Forms.IWin32Window)
                _FdControl = Value
            End Set
        End Property
        ''' <summary>
        ''' The control reference is serialized only when one is set.
        ''' </summary>
        Private Function ShouldSerializeFdControl() As Boolean
            Return FdControl IsNot Nothing
        End Function
    End Class
End Namespace
