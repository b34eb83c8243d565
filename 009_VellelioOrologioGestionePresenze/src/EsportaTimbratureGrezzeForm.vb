' Lists raw time punches from a view joined with people and shops, and marks the selected ones as
' exported by writing a date the user picks into their Estratta field. The search control is bound
' on Load to the shared database and its dataset. Its saved layout is read on Load and written
' back on FormClosing under the same table name and context key. The row context menu decides
' whether the marking item can be used, and MarcaTimbrature does the marking.
Imports Vellelio.UI
Imports Vellelio.UI.Common
Imports Vellelio.Orologio.Library

Public Class EsportaTimbratureGrezzeForm
  Inherits FdExtensionBaseForm

  ''' <summary>
  ''' Key under which the search layout is both read on Load and saved on FormClosing, so the two
  ''' calls must keep the same value.
  ''' </summary>
  Private contesto As String = "TimbratureGrezze.XML"

  Private _mniMarcaComeEsportateLeTimbratureSelezionate As MenuItem
  Private _mniMarcaComeEsportateLeTimbratureSelezionateText As String = "Marca come esportate le timbrature selezionate"

#Region "FORM"

  Public Sub New()

    ' Chiamata richiesta da Progettazione Windows Form.
    InitializeComponent()

    '' Aggiungere tutte le istruzioni di inizializzazione nella parte finale di InitializeComponent().

  End Sub

  Private Sub EsportaTimbratureGrezzeForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load


    cntSearch.FdDatabase = Globale.db.Database
    cntSearch.FdDataset = Globale.db.DataSet
    cntSearch.FdTableName = Globale.db.vwIndividuiTimbrature.Table.TableName
    cntSearch.FdTableName_Visualization = Globale.db.vwIndividuiTimbratureJoinIndividuiENegozi.Table.TableName

    ' A search must carry at least one filter before it runs.
    cntSearch.FdAllowQueryWithoutFilters = False
    cntSearch.FdAddRecordMenuSeparator()
    ' The item is kept in a field so the context-menu handler can enable or disable it on each
    ' popup.
    _mniMarcaComeEsportateLeTimbratureSelezionate = cntSearch.FdAddRecordMenuItem(_mniMarcaComeEsportateLeTimbratureSelezionateText, AddressOf MarcaTimbrature)

    cntSearch.FdConfiguration = Base.ReadFromDocumentsAndSettings(Globale.db.vwIndividuiTimbratureJoinIndividuiENegozi.Table.TableName, contesto, "", Base.ProfonditaDiLetturaXMLEnum.Sviluppatore, True, False)

    cntSearch.Visible = True

  End Sub


  Private Sub EsportaTimbratureGrezzeForm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
    Base.WriteToDocumentsAndSettings(cntSearch, Globale.db.vwIndividuiTimbratureJoinIndividuiENegozi.Table.TableName, contesto, "", False, False)
  End Sub

  Private Sub cntSearch_FdCancelRequested(ByVal sender As Object, ByVal e As System.EventArgs) Handles cntSearch.FdCancelRequested
    Me.Close()
  End Sub

#End Region

  Private Sub cntSearch_FdItemsContextMenuPopup(ByVal sender As Object, ByVal e As Vellelio.UI.FdRowContextMenuPopupEventArgs) Handles cntSearch.FdItemsContextMenuPopup

    ' Estratta = 1/1/2000 marks a punch not yet exported. One exported row in the selection keeps
    ' the item disabled, and so does an empty selection.
    _mniMarcaComeEsportateLeTimbratureSelezionate.Enabled = False


    Dim esportata As Boolean = False
    ' The scan stops at the first row whose Estratta differs from the marker date.
    For i2 As Integer = 0 To cntSearch.FdSelectedRowsCount - 1
      If CDate(cntSearch.FdSelectedRowAt(i2)("Estratta")) <> #1/1/2000# Then
        esportata = True
        Exit For
      End If
    Next

    If Not esportata AndAlso cntSearch.FdSelectedRowsCount > 0 Then
      _mniMarcaComeEsportateLeTimbratureSelezionate.Enabled = True
    End If

  End Sub

  Private Sub MarcaTimbrature(ByVal sender As System.Object, ByVal e As System.EventArgs)

    If cntSearch.FdSelectedRowsCount = 0 Then Exit Sub

    Dim frm_ As New InserimentoDataMarcaturaForm
    If frm_.ShowDialog(Me) = DialogResult.OK Then

      Dim sb As New System.Text.StringBuilder

      For i As Integer = 0 To cntSearch.FdSelectedRowsCount - 1
        ' Writes the new date into the grid cell, so the list shows it without a new search.
        cntSearch.FdCellTextFormatted(cntSearch.FdSelectedIndices(i), Globale.db.vwIndividuiTimbrature.EstrattaColumn.ColumnName, frm_.dtpData.FdValue, False, False)

        If i > 0 Then
          sb.Append(" OR ")
        End If
        ' Builds one condition per row; rows (5, 100) and (7, 200) give " ( Individuo = 5 AND Tick
        ' = 100 )  OR  ( Individuo = 7 AND Tick = 200 ) ", so each Individuo and Tick pair picks a
        ' punch in the base table.
        sb.Append(" ( Individuo = " & cntSearch.FdSelectedRowAt(i)(Globale.db.vwIndividuiTimbrature.IndividuoColumn.ColumnName).ToString)
        sb.Append(" AND Tick = " & cntSearch.FdSelectedRowAt(i)(Globale.db.vwIndividuiTimbrature.TickColumn.ColumnName).ToString & " ) ")

      Next

      ' Loads the base-table rows matching the filter, sets Estratta on each, then commits all of
      ' them in one step after the loop.
      Globale.db.IndividuiTimbrature.Load(sb.ToString())
      For i2 As Integer = 0 To Globale.db.IndividuiTimbrature.Table.Rows.Count - 1
        Globale.db.IndividuiTimbrature.MoveAt(i2)
        Globale.db.IndividuiTimbrature.Row.Estratta = frm_.dtpData.FdValue
      Next

      Globale.db.IndividuiTimbrature.Commit()

    End If
    ' Runs whether the dialog returned OK or not, so the dialog is always released.
    frm_.Dispose()
    frm_ = Nothing

  End Sub


End Class
