' A dialog that collects a description for an attachment and reports the user's choice through
' DialogResult. The caller sets FdNomeFileAllegato, FdDescrizione and FdOperazione before showing
' the form, because Load copies them into the controls, then reads FdDescrizione back after it
' closes. OK confirms, Retry asks for another file, and Cancel aborts. In Modifica mode the file
' cannot be changed, so the change-file and delete-original controls are hidden.
Imports Vellelio.UI

''' <summary>
''' Form che serve ad inserire la descrizione e scegliere il file da allegare all'item
''' </summary>
''' <remarks></remarks>
Public Class DescrizioneAllegatoForm
    ''' <summary>
    ''' Separazione tra i controlli in pixel
    ''' </summary>
    ''' <remarks></remarks>
    Public Const Space As Integer = 8

#Region "ENUMERATORI - HANDLES - PROPRIETA'"
#Region "ENUMERATORI"
    ''' <summary>
    ''' Only Modifica alters the layout in Load; Inserisci keeps the designer defaults.
    ''' </summary>
    Public Enum FdOperazioneEnum
        Modifica
        Inserisci
    End Enum
#End Region

#Region "PROPRIETA"

    Dim _descrizione As String
    Public Property FdDescrizione() As String

        Get
            Return _descrizione
        End Get
        Set(ByVal Value As String)
            _descrizione = Value
        End Set
    End Property

    Dim _nomeFileAllegato As String
    Public Property FdNomeFileAllegato() As String
        Get
            Return _nomeFileAllegato
        End Get
        Set(ByVal Value As String)
            _nomeFileAllegato = Value
        End Set
    End Property

    Dim _operazione As FdOperazioneEnum
    Public Property FdOperazione() As FdOperazioneEnum
        Get
            Return _operazione
        End Get
        Set(ByVal Value As FdOperazioneEnum)
            _operazione = Value
        End Set
    End Property
#End Region
#End Region

    Private Sub SharepointViewDocumentsSimpleForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblDocumentoNome.Text = _nomeFileAllegato
        txtDescrizioneNuovoAllegato.Text = _descrizione
        If _operazione = FdOperazioneEnum.Modifica Then
            btnAllega.Text = "Modifica"
            btnCambiaFileDaAllegare.Visible = False
            chkCancellaFileOriginale.Visible = False
            lblDocumentoNome.Width = lblDocumento.Width
            lblDocumento.Text = "Nome del file allegato"

        End If
        ' Focus starts in the description box so the user can type straight away.
        txtDescrizioneNuovoAllegato.Select()

    End Sub

    Private Sub btnAnnulla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnnulla.Click
        ' The text box is not saved here, so FdDescrizione keeps the value the caller set.
        Me.DialogResult = DialogResult.Cancel
    End Sub


    Private Sub btnConferma_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAllega.Click
        _descrizione = txtDescrizioneNuovoAllegato.Text
        Me.DialogResult = DialogResult.OK
    End Sub

    Private Sub btnCambiaFileDaAllegare_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCambiaFileDaAllegare.Click
        ' The typed text is saved before returning Retry, so FdDescrizione is current on this path
        ' as well as on OK.
        _descrizione = txtDescrizioneNuovoAllegato.Text
        Me.DialogResult = DialogResult.Retry
    End Sub
End Class
