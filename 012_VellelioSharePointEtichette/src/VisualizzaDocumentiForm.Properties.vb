' These are plain get/set wrappers over the private fields of the form. The title logic, Load and
' the attachment handlers read those fields directly, so callers set the values before showing the
' form.
#Region "Option and Import"

Option Explicit On
Imports Vellelio.Data
Imports Vellelio.UI
Imports Vellelio.Utilities
Imports System.Drawing.Text
Imports Vellelio.UI.Common
Imports Vellelio.UI.Components
Imports System.Drawing.Drawing2D
Imports Vellelio.Data.Definitions
Imports Microsoft.VisualBasic.FileIO
Imports Vellelio.Configuration.Common
Imports Vellelio.MailFax.SharepointWebServiceClass

#End Region

Partial Public Class VisualizzaDocumentiForm

#Region " Properties "

  Public Property DbSystemConnectionString As String
    Get
      Return _dbSystemConnectionString
    End Get
    Set(ByVal Value As String)
      _dbSystemConnectionString = Value
    End Set
  End Property

  ''' <summary>
  ''' Full path of the main document. Its folder becomes the base for every attachment path, and its
  ''' file name is what Visualizza opens.
  ''' </summary>
  Public Property NomeFileDocumento As String
    Get
      Return _nomeFileDocumento
    End Get
    Set(ByVal Value As String)
      _nomeFileDocumento = Value
    End Set
  End Property

  Public Property Cartella As String
    Get
      Return _cartella
    End Get
    Set(ByVal Value As String)
      _cartella = Value
    End Set
  End Property

  ''' <summary>
  ''' Compared with the name of GenericoConPadreFittizio to choose the title, hide the top panel and
  ''' clean up on Chiudi.
  ''' </summary>
  Public Property Tabella As String
    Get
      Return _tabella
    End Get
    Set(ByVal Value As String)
      _tabella = Value
    End Set
  End Property

  ''' <summary>
  ''' Shared by reference with the caller: adding, deleting or re-describing an attachment edits
  ''' this table in place. It must be set before Load, which copies it.
  ''' </summary>
  Public Property TabellaAllegati As DataTable
    Get
      Return _tabellaAllegati
    End Get
    Set(ByVal Value As DataTable)
      _tabellaAllegati = Value
    End Set
  End Property

  Public Property Serie As String
    Get
      Return _serie
    End Get
    Set(ByVal Value As String)
      _serie = Value
    End Set
  End Property

  Public Property Numero As String
    Get
      Return _numero
    End Get
    Set(ByVal Value As String)
      _numero = Value
    End Set
  End Property

  ''' <summary>
  ''' Passed to the ArchiviazioneClass calls that add, delete or re-describe an attachment.
  ''' </summary>
  Public Property UtilizzaSharepoint As Boolean
    Get
      Return _utilizzaSharepoint
    End Get
    Set(ByVal Value As Boolean)
      _utilizzaSharepoint = Value
    End Set
  End Property

  ''' <summary>
  ''' Backs _cancellaFileOriginale, which here only decides whether the add dialog shows its
  ''' delete-original check box.
  ''' </summary>
  Public Property FdCancellaFileOriginale As Boolean
    Get
      Return _cancellaFileOriginale
    End Get
    Set(ByVal Value As Boolean)
      _cancellaFileOriginale = Value
    End Set
  End Property

#End Region

End Class
