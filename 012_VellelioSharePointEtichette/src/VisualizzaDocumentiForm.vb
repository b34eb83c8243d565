' Holds the private state behind the properties, plus the working dataset and base folder that
' Load sets up.
#Region "Option and Import"

Option Explicit On

#End Region


Public Class VisualizzaDocumentiForm
#Region " Members "

  Private _dbSystemConnectionString As String
  Private _nomeFileDocumento As String
  Private _cartella As String
  Private _tabella As String
  Private _tabellaAllegati As DataTable
  Private _serie As String
  Private _numero As String
  Private _utilizzaSharepoint As Boolean
  ''' <summary>
  ''' True by default, so the add dialog shows its delete-original check box unless the caller turns
  ''' it off.
  ''' </summary>
  Private _cancellaFileOriginale As Boolean = True

  Const Space = 8
  Const ColumnAllegatiPercentWidth = 0.5
  Private _dstQuery As DataSet
  Private _pathSharepoint As String
  Const SpaceScrollBar = 20

#End Region

End Class
