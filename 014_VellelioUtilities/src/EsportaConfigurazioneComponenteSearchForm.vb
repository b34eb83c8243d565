Imports SelveLia.DB
Imports Vellelio.Configuration

''' <summary>
''' Lists the users that have saved search-control configurations (SearchXML) with how many each
''' has, and exports those of the ticked users to an XML file
''' (ImportExportXMLConfiguration.WriteFileXML).
''' </summary>
Public Class EsportaConfigurazioneComponenteSearchForm
    Inherits UI.FdExtensionBaseForm

    ''' <summary>
    ''' Name of the tick-box column. It is the only column the user can edit, since OnLoad marks the
    ''' user and count columns ReadOnly, and btnEsporta_Click reads the ticks back from it.
    ''' </summary>
    Private Const NomeColonna_Esporta As String = "Esporta"

    Private WithEvents grdUtenti As New DataGridView
    Private WithEvents btnEsporta As New Button
    Private WithEvents btnAnnulla As New Button
    ''' <summary>
    ''' Table bound to the grid, one row per user. OnLoad fills it once; the click handler reads the
    ''' ticks from it rather than from the grid cells.
    ''' </summary>
    Private _elenco As New DataTable

    ''' <summary>
    ''' Must be set before the form is shown, because OnLoad runs its query on this database.
    ''' </summary>
    Public Property AdDBSystem As AdDBSelveLia

    Public Sub New()
        Me.Text = "Esportazione configurazioni componente search"
        Me.ClientSize = New Size(420, 382)
        Me.StartPosition = FormStartPosition.CenterScreen
        grdUtenti.SetBounds(8, 8, 404, 308)
        grdUtenti.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        grdUtenti.AllowUserToAddRows = False
        grdUtenti.AllowUserToDeleteRows = False
        grdUtenti.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
        btnEsporta.SetBounds(256, 324, 75, 28)
        btnEsporta.Text = "Esporta"
        btnEsporta.Anchor = AnchorStyles.Bottom Or AnchorStyles.Right
        btnAnnulla.SetBounds(337, 324, 75, 28)
        btnAnnulla.Text = "Annulla"
        btnAnnulla.Anchor = AnchorStyles.Bottom Or AnchorStyles.Right
        ' Together with CancelButton, Annulla or Esc close the dialog with Cancel and export
        ' nothing.
        btnAnnulla.DialogResult = DialogResult.Cancel
        Me.Controls.AddRange(New Control() {grdUtenti, btnEsporta, btnAnnulla})
        Me.CancelButton = btnAnnulla
    End Sub

    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)
        _elenco.Columns.Add(NomeColonna_Esporta, GetType(Boolean))
        _elenco.Columns.Add(ImportExportXMLConfiguration.NomeColonna_Utente, GetType(String)).ReadOnly = True
        _elenco.Columns.Add(ImportExportXMLConfiguration.NomeColonna_Count, GetType(Integer)).ReadOnly = True
        Dim query As New Data.FdQuery(AdDBSystem.Database)
        ' One row per user with the number of saved configurations: a user with three SearchXML
        ' rows gives (user, 3). row(0) is the user and row(1) the count.
        query.CommandText = "SELECT " & FdSearchXMLSchema.GetUtenteColumnName() & ", COUNT(*) AS Numero FROM " & FdSearchXMLSchema.GetTableName() & _
                            " GROUP BY " & FdSearchXMLSchema.GetUtenteColumnName() & " ORDER BY " & FdSearchXMLSchema.GetUtenteColumnName()
        query.Execute()
        For Each row As DataRow In query.Table.Rows
            ' Every user starts unticked.
            _elenco.Rows.Add(False, row(0), CInt(row(1)))
        Next
        grdUtenti.DataSource = _elenco
    End Sub

    Private Sub btnEsporta_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEsporta.Click
        ' Commits a tick still being edited in the current cell, so the last click reaches _elenco
        ' before the rows are read.
        grdUtenti.EndEdit()
        Dim utenti As New List(Of String)
        For Each row As DataRow In _elenco.Rows
            If CBool(row(NomeColonna_Esporta)) Then utenti.Add(CStr(row(ImportExportXMLConfiguration.NomeColonna_Utente)))
        Next
        If utenti.Count = 0 Then
            MsgBox.Warning(Me, "Selezionare almeno un utente di cui esportare le configurazioni.", False)
            Return
        End If
        ' With exactly one user ticked, the suggested name is "SearchXML <user>"; with more, the
        ' empty prefix makes OpenExportFile suggest its own default. An empty result means the
        ' dialog was cancelled.
        Dim fileName As String = ImportExportXMLConfiguration.OpenExportFile(If(utenti.Count = 1, "SearchXML " & utenti(0), ""))
        If fileName = String.Empty Then Return
        ' This overload joins the users into an OR filter and shows its own success, warning or
        ' error message.
        ImportExportXMLConfiguration.WriteFileXML(AdDBSystem, utenti.ToArray(), fileName, False)
        ' The Sub gives back no result, so OK is set once a file has been chosen, whatever the
        ' export did.
        Me.DialogResult = DialogResult.OK
    End Sub

End Class
