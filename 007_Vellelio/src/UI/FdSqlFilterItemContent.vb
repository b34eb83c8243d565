Imports System.ComponentModel

Namespace UI
    ''' <summary>
    ''' Item that makes FdAddSqlFilter call AddCommandConditionContent with FdColumnName and the
    ''' value read from FdControl.
    ''' </summary>
    <ToolboxBitmap(GetType(FdSqlFilterItemContent))> _
    Public Class FdSqlFilterItemContent
        Inherits FdSqlFilterItemBaseColumn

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
        ''' Typed IWin32Window; FdAddSqlFilter converts it to Control before reading its value.
        ''' </summary>
        Private _FdControl As System.Windows.Forms.IWin32Window
        <Vellelio.ComponentModel.FdCategory()> _
        <Description("Controllo contenente il valore da ricercare.")> _
        Public Property FdControl() As System.Windows.Forms.IWin32Window
            Get
                Return _FdControl
            End Get
            Set(ByVal Value As System.Windows.Forms.IWin32Window)
                _FdControl = Value
            End Set
        End Property
        ''' <summary>
        ''' Designer serialization hook: the control is written to generated code only when set.
        ''' </summary>
        Private Function ShouldSerializeFdControl() As Boolean
            Return FdControl IsNot Nothing
        End Function
    End Class
End Namespace
