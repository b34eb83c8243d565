Namespace UI

Partial Class FdButton
    Inherits System.Windows.Forms.Button

#Region " Codice generato da Progettazione Windows Form "

    'Il controllo esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form.
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    Private WithEvents imlDefault As System.Windows.Forms.ImageList
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FdButton))
        Me.imlDefault = New System.Windows.Forms.ImageList(Me.components)
        '
        'imlDefault
        '
        Me.imlDefault.ImageSize = New System.Drawing.Size(16, 16)
        Me.imlDefault.ImageStream = CType(resources.GetObject("imlDefault.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imlDefault.TransparentColor = System.Drawing.Color.Transparent

    End Sub

#End Region

End Class

End Namespace
