' Shows the files of type "Immagine" attached to one producer and article. Attivazione loads the
' matching ArticoliDettaglio rows in Sequenza order and sets up the forward/back control. Each
' position the control reports drives VisualizzaImmagine, which resolves the stored path,
' sometimes under another root, and then either shows the picture scaled to the box height or, for
' office, PDF and text files, only enables the button. txtPath carries the last resolved path to
' the button handler, which opens it. Disattivazione releases the query and expects Attivazione to
' have run first. The file also declares three small EventArgs classes.
Imports Vellelio.Data
Imports System.Drawing
Imports System.Windows.Forms
Imports Vellelio.Utilities
Imports Vellelio.Utilities.Support
Imports Vellelio.Configuration.Common
Imports Vellelio.UI
Imports VellelioCommerce.DB

<System.ComponentModel.ToolboxItem(True)> _
Friend Class ArticoloImmaginiControl
    Inherits System.Windows.Forms.UserControl

#Region "Variabili"

    ''' <summary>
    ''' Path of the last file found by VisualizzaImmagine; btnImmagine_Click opens it, and the
    ''' button is only enabled once such a path was set.
    ''' </summary>
    Public txtPath As String
    ''' <summary>
    ''' Image rows for the current article; Attivazione creates it, VisualizzaImmagine moves through
    ''' it and Disattivazione releases it.
    ''' </summary>
    Dim _queryImmagini As FdQuery
#End Region

#Region "New"

    Public Sub New()

        ' Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()

        ' Aggiungere le eventuali istruzioni di inizializzazione dopo la chiamata InitializeComponent().

    End Sub

#End Region

#Region "Metodi"

    'This Sub manages the retrieval and display of an image.
    Friend Sub Attivazione(ByVal database As FdDatabase, ByVal produttore As String, ByVal articolo As String)
        pcbImmagine.Visible = False
        _queryImmagini = New FdQuery(database, 30)
        _queryImmagini.CommandText = "SELECT * FROM ArticoliDettaglio "
        _queryImmagini.CommandText += " WHERE Produttore = " + produttore.TraApici
        _queryImmagini.CommandText += " AND Articolo = " + articolo.TraApici
        _queryImmagini.CommandText += " AND DettaglioTipoRecord =  " + "Immagine".TraApici
        _queryImmagini.CommandText += " ORDER BY Sequenza "
        _queryImmagini.Execute()
        ' With no image rows the navigator and the button are disabled and the picture box stays
        ' hidden.
        If _queryImmagini.Count = 0 Then
            MsgBox_Fatto.Information(Nothing, "Nessuna immagine abbinata all'articolo selezionato".Traduci)
            cntForwardAndBackControl.Enabled = False
            btnImmagine.Enabled = False
        Else
            cntForwardAndBackControl.Enabled = True
            'Force the display of the first image
            cntForwardAndBackControl.FdRecord = 1
            cntForwardAndBackControl.FdNumeroDiRecord = _queryImmagini.Count
        End If
    End Sub

    Friend Sub Disattivazione()
        ' _queryImmagini is Nothing before Attivazione and after a previous call, so this line
        ' then throws.
        _queryImmagini.Dispose()
        _queryImmagini = Nothing
    End Sub

    'Manipola l'evento PositionChanged del cntForwardAndBack
    Private Sub cntForwardAndBackControl_FdPositionChanged(ByVal sender As Object, ByVal e As System.Int32) Handles cntForwardAndBackControl.FdPositionChanged
        ' The navigator reports 1-based positions but MoveAt takes a 0-based index, so position 1
        ' shows row 0.
        VisualizzaImmagine(e - 1)
    End Sub

    'Visualizza l'immagine alla posizione indicata
    Private Sub VisualizzaImmagine(ByVal index As Integer)

        _queryImmagini.MoveAt(index)

        ' The file path of each image row is stored in the DatoStringa column.
        Dim objectPath As String = _queryImmagini.Row(FdvwArticoliDettaglioSchema.GetDatoStringaColumnName()).ToString()
        Dim return_imageValue As Boolean = False

        If (IO.File.Exists(objectPath)) Then
            return_imageValue = True
        End If

        If (Not return_imageValue) Then
            'Il percorso dei file dipende dal server a cui si è collegati
            If _queryImmagini.Database.ConnectionString.ToUpper().IndexOf("SERVER\SEDE") = -1 Then
                If objectPath.ToUpper().StartsWith("Y:") Then
                    objectPath = "C:" + objectPath.Substring(2)
                    If (IO.File.Exists(objectPath)) Then
                        return_imageValue = True
                    End If
                End If
            Else
                ' Substring(2) drops the first two characters whatever they are, so
                ' "Y:\Foto\a.jpg" becomes "\\Server\DiscoY\Foto\a.jpg".
                objectPath = "\\Server\DiscoY" + objectPath.Substring(2)
                If (IO.File.Exists(objectPath)) Then
                    return_imageValue = True
                End If
            End If
        End If

        If Not return_imageValue Then
            MsgBox_Fatto.Information(Nothing, "Immagine non trovata".Traduci() & " " & TraApici(objectPath))
            btnImmagine.Enabled = False
            pcbImmagine.Visible = False
        Else
            btnImmagine.Enabled = True
            pcbImmagine.Visible = True
            txtPath = objectPath
            ' The lower-cased extension is searched as a substring of the list. ".pdf" is found,
            ' so the button is enabled but no picture is shown. ".jpg" gives -1 and is drawn. A
            ' path with no extension gives "", which IndexOf finds at 0, so it is handled like a
            ' document.
            If Not (".xls .doc .txt .pdf .xlsx .docx").IndexOf(IO.Path.GetExtension(objectPath).ToLowerInvariant()) = -1 Then
                pcbImmagine.Visible = False
                Exit Sub
            End If
            VisualizzaImmagineRidimensionata(objectPath)
        End If
    End Sub

    'Questa Sub Visualizza l'immagine mantenendo le proporzioni.
    Sub VisualizzaImmagineRidimensionata(ByVal nomeImmagine As String)

        ' txtPath is set here as well, so calling this Sub directly also changes what the button
        ' opens.
        txtPath = nomeImmagine

        If IO.File.Exists(nomeImmagine) Then
            'Carica l'immagine in una Picture Box.
            Dim ImmaginiDiFondo As New PictureBox
            'determina la posizione e la dimensione della picture box.
            ImmaginiDiFondo.SizeMode = PictureBoxSizeMode.AutoSize
            ' A temporary AutoSize picture box is used only to read the image's own size, and is
            ' disposed right after.
            ImmaginiDiFondo.Image = Image.FromFile(nomeImmagine)

            Dim variabile As Decimal
            ' The width is scaled to keep the aspect ratio at the box's current height. An 800x600
            ' image in a box 300 high gives a ratio of 2 and a width of 400.
            variabile = ImmaginiDiFondo.Height / pcbImmagine.Height
            variabile = ImmaginiDiFondo.Width / variabile
            pcbImmagine.Width = System.Convert.ToInt32(variabile)
            ImmaginiDiFondo.Image.Dispose()
            ImmaginiDiFondo.Dispose()

            ' The old image is disposed only after the new one is assigned, which releases the
            ' file Image.FromFile keeps open for it.
            Dim vecchiaImmagine As Image = pcbImmagine.Image
            pcbImmagine.Image = System.Drawing.Image.FromFile(nomeImmagine)
            If vecchiaImmagine IsNot Nothing Then vecchiaImmagine.Dispose()
        End If
    End Sub

#End Region

#Region "Gestione eventi componenti"

    Private Sub btnImmagine_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImmagine.Click
        ' Documents are passed to FdShellOpen. Anything else is shown full screen by rundll32
        ' calling ImageView_Fullscreen in shimgvw.dll, with the path appended after a space.
        If Not (".xls .doc .txt .pdf .xlsx .docx").IndexOf(IO.Path.GetExtension(txtPath).ToLowerInvariant()) = -1 Then
            Vellelio.UI.Common.Base.FdShellOpen(Me.txtPath)
            Exit Sub
        End If
        Dim p As New Process()
        p.StartInfo.UseShellExecute = False
        p.StartInfo.Verb = "open"
        p.StartInfo.FileName = "rundll32.exe"
        p.StartInfo.Arguments = Environment.SystemDirectory & "\shimgvw.dll"
        p.StartInfo.Arguments &= ", ImageView_Fullscreen"
        p.StartInfo.Arguments &= " " & txtPath
        p.Start()
    End Sub

#End Region

End Class

''' <summary>
''' Event data whose SkipValidating flag a handler can set. The parameterless constructor starts it
''' at False.
''' </summary>
Public Class BeforeValidatingEventArgs
    Inherits EventArgs

    Private _skipValidating As Boolean = False

    Public Property SkipValidating() As Boolean
        Get
            Return _skipValidating
        End Get
        Set(ByVal value As Boolean)
            _skipValidating = value
        End Set
    End Property

    Public Sub New(ByVal skipValidating As Boolean)
        _skipValidating = skipValidating
    End Sub

    Public Sub New()
        _skipValidating = False
    End Sub
End Class

''' <summary>
''' Event data carrying the DataRow being validated, which is read-only once constructed.
''' </summary>
Public Class ValidatingEventArgs
    Inherits EventArgs

    Private _row As DataRow

    Public ReadOnly Property Row() As DataRow
        Get
            Return _row
        End Get
    End Property

    Public Sub New(ByVal row As DataRow)
        _row = row
    End Sub
End Class

''' <summary>
''' Event data carrying a text value fixed at construction.
''' </summary>
Public Class TextChangedEventArgs
    Inherits EventArgs

    Private _text As String

    Public ReadOnly Property Text() As String
        Get
            Return _text
        End Get
    End Property

    Public Sub New(ByVal text As String)
        _text = text
    End Sub
End Class
