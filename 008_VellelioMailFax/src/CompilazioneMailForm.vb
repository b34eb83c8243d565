' Declares the controls, constants and state of a mail-composition form built on
' FdExtensionBaseForm, with recipient, subject, body, attachment, scheduling and popup fields. The
' constructor runs InitializeComponent, and Dispose releases the designer components container
' before passing control to the base form.
Imports Vellelio.Framework
Imports Vellelio.MailFax.Fax
Imports Vellelio.CustomExceptions
Imports Vellelio.Utilities.IO.FDFile
Imports Vellelio.Utilities.IO.FDXML
Imports Vellelio.UI
Imports System.Windows.Forms

Imports Vellelio.Utilities
Imports Vellelio.Utilities.String.Format
Imports Vellelio.Utilities.IO

Imports DB.SelveLia

Partial Public Class CompilazioneMailForm
    Inherits FdExtensionBaseForm

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Public fields, such as the subject, mailbox, attachment, recipient and body boxes, can be
    ''' read and set from outside the assembly, while Friend fields stay inside it. WithEvents keeps
    ''' Handles clauses attached to whichever control is currently assigned to the field.
    ''' </summary>
    Public WithEvents txtOggetto As FdTextBoxExt
    Friend WithEvents lblOggetto As FdLabelExt
    Friend WithEvents lblTesto As FdLabelExt
    Friend WithEvents lblMittente As FdLabelExt
    Public WithEvents txtMailBox As FdTextBoxExt
    Friend WithEvents lblMailBox As FdLabelExt
    Friend WithEvents btnCercaFile As System.Windows.Forms.Button
    Public WithEvents txtAllegato As FdTextBoxExt
    Friend WithEvents btnChiudi As FdButtonExt
    Friend WithEvents btnAllega As FdButtonExt
    Public WithEvents txtTo As FdTextBoxExt
    Public WithEvents txtCc As FdTextBoxExt
    Friend WithEvents lblCc As FdLabelExt
    Friend WithEvents lblTo As FdLabelExt
    Public WithEvents txtBcc As FdTextBoxExt
    Friend WithEvents lblBcc As FdLabelExt
    Friend WithEvents txtData As FdDateBoxExt
    Friend WithEvents txtOra As FdTimeBoxExt
    Friend WithEvents lblData As FdLabelExt
    Friend WithEvents lblOra As FdLabelExt
    Friend WithEvents chkSchedulaInvioMail As FdCheckBoxExt
    Friend WithEvents btnInviaDirettamente As FdButtonExt
    Friend WithEvents btnInviaInDifferita As FdButtonExt
    Public WithEvents txtTesto As FdTextBoxExt
    Friend WithEvents txtPopupOggetto As FdTextBoxExt
    Friend WithEvents txtPopupTesto As FdTextBoxExt
    Friend WithEvents cmbPopupColore As System.Windows.Forms.ComboBox
    Friend WithEvents txtPopupTitolo As FdTextBoxExt
    Friend WithEvents chkVisualizzaPopup As FdCheckBoxExt
    Friend WithEvents lblPopupColore As FdLabelExt
    Friend WithEvents lblPopupOggetto As FdLabelExt
    Friend WithEvents lblPopupTitolo As FdLabelExt
    Friend WithEvents lblPopupTesto As FdLabelExt
    Friend WithEvents grbConfigurazione As FdGroupBoxExt
    Friend WithEvents grbEmail As FdGroupBoxExt
    Friend WithEvents btnCambiaForm As FdButtonExt

    Private Const Spazio As Integer = 8
    Private Const IndirizzoMailGenerico As String = "@indirizzoMail"

    ''' <summary>
    ''' Both context menus are created by field initializers, which run before the constructor body
    ''' and therefore before InitializeComponent.
    ''' </summary>
    Private _cmnLsvAllegati As New ContextMenu
    Private _cmnLsvAllegatiEDestinatariDaExcel As New ContextMenu
    Private _vellelioWait As WaitStandaloneClass
    Private _statoAllegati As OrigineAllegatiEnum
    Private _frmImportazioneDaExcel As ImportazioneAllegatiEDestinatariDaExcelForm
    ''' <summary>
    ''' Each form instance gets its own ApplicationContext, exposed as a public field.
    ''' </summary>
    Public applicationContext As New ApplicationContext

#Region "Proprietà"
    Private _simpleMode As Boolean
    ''' <summary>
    ''' These three flags start as True, unlike _simpleMode, which defaults to False.
    ''' </summary>
    Private _invioInDifferitaVisible As Boolean = True
    Private _impostazioniEnabled As Boolean = True
    Private _selezionaServerEnabled As Boolean = True

#End Region

#Region "Costruttori & Distruttori"
    Public Sub New()

        ' Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()

    End Sub

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only on an explicit Dispose call, when disposing is
        ' True, and not during finalization, when they may already have been collected.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' The base call runs in both cases so FdExtensionBaseForm can release its own resources.
        MyBase.Dispose(disposing)
    End Sub

#End Region

End Class
