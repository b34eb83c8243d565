Imports System.ComponentModel

Namespace UI
    ''' <summary>
    ''' Item that filters a column between two values by calling AddCommandConditionFromTo with both
    ''' controls' values. It adds nothing unless both controls and the column are set.
    ''' </summary>
    <ToolboxBitmap(GetType(FdSqlFilterItemFromTo))> _
    Public Class FdSqlFilterItemFromTo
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
        ''' Source of the lower bound, passed first to AddCommandConditionFromTo.
        ''' </summary>
        Private _FdControlFrom As System.Windows.Forms.IWin32Window
        <Vellelio.ComponentModel.FdCategory()> _
        <Description("Controllo contenente limite inferiore della selezione.")> _
        Public Property FdControlFrom() As System.Windows.Forms.IWin32Window
            Get
                Return _FdControlFrom
            End Get
            Set(ByVal Value As System.Windows.Forms.IWin32Window)
                _FdControlFrom = Value
            End Set
        End Property
        ''' <summary>
        ''' The lower-bound control is serialized only when set.
        ''' </summary>
        Private Function ShouldSerializeFdControlFrom() As Boolean
            Return FdControlFrom IsNot Nothing
        End Function

        ''' <summary>
        ''' Source of the upper bound, passed second to AddCommandConditionFromTo.
        ''' </summary>
        Private _FdControlTo As System.Windows.Forms.IWin32Window
        <Vellelio.ComponentModel.FdCategory()> _
        <Description("Controllo contenente limite superiore della selezione.")> _
        Public Property FdControlTo() As System.Windows.Forms.IWin32Window
            Get
                Return _FdControlTo
            End Get
            Set(ByVal Value As System.Windows.Forms.IWin32Window)
                _FdControlTo = Value
            End Set
        End Property
        ''' <summary>
        ''' The upper-bound control is serialized only when set.
        ''' </summary>
        Private Function ShouldSerializeFdControlTo() As Boolean
            Return FdControlTo IsNot Nothing
        End Function

    End Class
End Namespace
