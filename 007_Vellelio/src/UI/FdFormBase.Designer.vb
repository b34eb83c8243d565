Namespace UI

    <Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
    Partial Public Class FdFormBase

        '''<summary>
        '''Implementazione del Dispose del form
        '''</summary>
        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then
                If Not components Is Nothing Then
                    components.Dispose()
                End If
                'Rilascio gli handlers degli eventi sui binding
                FdRemoveBindingHandlers()
                'Rilascio l'handlers degli eventi OnColumnChanging delle dataTable
                _FdHandlerDataTableColumnChanging.Clear()
                _FdHandlerDataTableColumnChanging = Nothing
                FdDisposeMenuStandard()
            End If
            MyBase.Dispose(disposing)
        End Sub

#Region " Windows Form Designer generated code "

        Private components As System.ComponentModel.IContainer

        '''<summary>
        '''Metodo usato per il supporto della finestra di designer.
        '''</summary>
        <System.Diagnostics.DebuggerStepThrough()> _
        Private Sub InitializeComponent()
            Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FdFormBase))

            Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
            Me.ClientSize = New System.Drawing.Size(292, 266)
            Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
            Me.Name = "FdFormBase"
        End Sub

#End Region

    End Class

End Namespace
