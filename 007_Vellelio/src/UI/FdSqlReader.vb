Imports System.ComponentModel

Namespace UI

    ''' <summary>
    ''' Select component whose FdCommand is a Data.FdReader created in the constructor.
    ''' </summary>
    <ToolboxBitmap(GetType(FdSqlReader))> _
    Public Class FdSqlReader
        Inherits FdSqlSelect


        Private components As System.ComponentModel.IContainer
        ''' <summary>
        ''' Designer constructor: it builds the component, then registers it with the given
        ''' container.
        ''' </summary>
        Public Sub New(ByVal Container As System.ComponentModel.IContainer)
            Me.New()
            Container.Add(Me)
        End Sub
        ''' <summary>
        ''' The base constructor runs first, then FdCommand is replaced with a new Data.FdReader,
        ''' which the FdReader property below relies on when it casts.
        ''' </summary>
        Public Sub New()
            MyBase.New()

            'This call is required by the Component Designer.
            InitializeComponent()

            'Add any initialization after the InitializeComponent() call
            FdCommand = New Data.FdReader
        End Sub

        'Component overrides dispose to clean up the component list.
        Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
            ' InitializeComponent always creates components, so it is disposed whenever disposing
            ' is True; the base call follows in every case.
            If disposing Then
                If Not (components Is Nothing) Then
                    components.Dispose()
                End If
            End If
            MyBase.Dispose(disposing)
        End Sub

        <DebuggerStepThrough()> _
        Private Sub InitializeComponent()
            components = New System.ComponentModel.Container
        End Sub
       

        ''' <summary>
        ''' Typed view of FdCommand, hidden from the property grid. CType throws
        ''' InvalidCastException if FdCommand holds something that is not a Data.FdReader.
        ''' </summary>
        <Browsable(False)> _
        Public ReadOnly Property FdReader() As Data.FdReader
            Get
                Return CType(FdCommand, Data.FdReader)
            End Get
        End Property

    End Class

End Namespace
