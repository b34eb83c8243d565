Namespace UI.Execution
Friend Class ImageEditorForm
	Inherits Vellelio.UI.FdExtensionBaseForm

#Region "Windows Form Designer generated code"

	Public Sub New()
		MyBase.New()

		'Chiamata richiesta da Progettazione Windows Form.
		InitializeComponent()

		'Aggiungere il codice di inizializzazione dopo la chiamata a InitializeComponent
		
	End Sub

#End Region

#Region " Custom "

    Private _imageFullName As String

    ''' <summary>
    ''' Letto dal designer
    ''' </summary>
    Public Property AdImageFullName() As String
        Get
            Return _imageFullName
        End Get
        Set(ByVal value As String)
            _imageFullName = value
        End Set
    End Property

#End Region

#Region " OnLoad "

    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)
        ' File.Exists is False for Nothing or an empty path, so an unset AdImageFullName ends in
        ' the warning.
        If System.IO.File.Exists(_imageFullName) Then
            pcbFoto.SizeMode = PictureBoxSizeMode.AutoSize
            ' A copy of the file's image: under Mono the box paints nothing of a 24 bpp image (a JPEG,
            ' an RGB PNG) as Image.FromFile gives it, and the file is not kept locked.
            Using foto As Image = Image.FromFile(_imageFullName)
                pcbFoto.Image = New Bitmap(foto)
            End Using
            pnlFoto.Visible = True
            Me.Text = Me.Text & " - " & _imageFullName
        Else
            MsgBox_Fatto.Warning(Me, Traduci("Il file") & TraApici(_imageFullName, "'", "'", True) & Traduci("non è stato trovato."), False)
        End If
    End Sub

#End Region

#Region " Events "

    Private Sub pcbFoto_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles pcbFoto.Click
        ' A click anywhere on the picture or panel ends a modal viewer with Cancel.
        Me.DialogResult = DialogResult.Cancel
    End Sub

    Private Sub pnlFoto_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles pnlFoto.Click
        Me.DialogResult = DialogResult.Cancel
    End Sub

    Private Sub ImmaginiEditorForm_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Closed
        ' Releases the image and its file lock.
        If Not pcbFoto.Image Is Nothing Then
            pcbFoto.Image.Dispose()
            pcbFoto.Image = Nothing
        End If
    End Sub

#End Region

End Class
End Namespace
