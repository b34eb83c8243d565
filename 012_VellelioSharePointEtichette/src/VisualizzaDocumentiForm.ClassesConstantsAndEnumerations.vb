' Fixed names of the attachments table and its columns, plus the context key under which the grid
' layout is saved and read.
#Region "Option and Import"

Option Explicit On
Imports Vellelio.UI

#End Region


Partial Public Class VisualizzaDocumentiForm

#Region " Constants and Enumerations "

  ' NON MODIFICARE VENGONO USTI DA ALTRE PARTI OLTRE CHE SULLA CONFIGURAZIONE GRAFICA
  Public Const AttachmentsTableName As String = "Allegati"
  ''' <summary>
  ''' Rows are indexed by these column names, so the caller's table must use them exactly.
  ''' </summary>
  Public Const ColumnNameArchiviationPath As String = "Percorso di archiviazione"
  Public Const ColumnNameDescription As String = "Descrizione"
  Public Const ColumnNameFileName As String = "Nome documento"
  Public Const ColumnNameCreationUser As String = "Utente Creazione"
  Public Const ColumnNameCreationDate As String = "Data Creazione"

  Public Const contesto As String = "Visualizzazione allegati contratti"

#End Region

End Class
