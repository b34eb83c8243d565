Namespace UI.Design

    Partial Class LabelContainerGrabHandle
        Inherits System.Windows.Forms.Label

        Private components As System.ComponentModel.IContainer

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If (disposing) Then
                If (Not (components) Is Nothing) Then
                    components.Dispose()
                End If
            End If
            MyBase.Dispose(disposing)
        End Sub

#Region " Component Designer generated code "

        <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
            Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(LabelContainerGrabHandle))
            Me.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
            Me.Image = CType(resources.GetObject("$this.Image"), System.Drawing.Image)
            Me.Size = New System.Drawing.Size(18, 18)

        End Sub

#End Region

    End Class
End Namespace
