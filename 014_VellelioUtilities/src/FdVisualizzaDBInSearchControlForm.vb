' Shows a modal dialog where the user picks a table or view and browses it in a search control
' bound to a given database and dataset. The shared entry point FdVisualizza stores the database
' and dataset in shared fields and sets the flag that the private constructor checks. It then
' builds the single shared form, fills both combos and shows the form modally before disposing it.
' Names come either from the dataset's table names, split by a "VW" prefix, or from the
' SYS.OBJECTS catalog. Switching table or closing the form writes the search control's settings
' for the name currently shown.
Imports SelveLia.DB.FdVellelioComandiSQLSchema
Imports Vellelio.UI.Common.Base
Imports Vellelio.Data
Imports Vellelio.UI

Public Class FdVisualizzaDBInSearchControlForm
    Inherits FdExtensionBaseForm

    ''' <summary>
    ''' Holds the single dialog instance; each call to FdVisualizza replaces it, and RiempiCombo
    ''' fills this instance's combos.
    ''' </summary>
    Private Shared frm As FdVisualizzaDBInSearchControlForm

    Private Shared query As FdQuery
    Private Shared dbLocale As FdDatabase
    Private Shared dsLocale As DataSet

    ''' <summary>
    ''' Set by FdVisualizza and never reset, so after the first call the constructor check passes
    ''' for any later construction.
    ''' </summary>
    Private Shared inizializzata As Boolean = False

    ''' <summary>
    ''' Stays empty until a table or view is first loaded, which tells CambioTabellaOVista there are
    ''' no settings to save yet.
    ''' </summary>
    Private contesto As String = ""
    Private nomeTabella As String

#Region "NEW"
    ''' <summary>
    ''' Shows a stop message when construction happens before any call to FdVisualizza.
    ''' </summary>
    Private Sub New()
        MyBase.New()

        If Not inizializzata Then
            MsgBox.Stop(Nothing, "Questa classe non può essere istanziata (Devi chiamare la funzione 'Vellelio.Utilities.FdVisualizzaDBInSearchControlForm.FdVisualizza'", True)
        End If

        'Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()

    End Sub 'New
#End Region ' NEW

#Region "FdVisualizzaDataSet"
    ''' <summary>
    ''' The form must exist before RiempiCombo runs, because the combos are filled through the
    ''' shared frm; when selectAbilitata is False the SQL button is hidden.
    ''' </summary>
    Public Shared Function FdVisualizza(ByVal frmParent As FdExtensionBaseForm, ByVal db As FdDatabase, ByVal ds As DataSet, ByVal oggettiDaDatasetVellelio As Boolean, ByVal selectAbilitata As Boolean) As Boolean
        inizializzata = True

        dbLocale = db
        dsLocale = ds
        query = New FdQuery(db, 30)

        frm = New FdVisualizzaDBInSearchControlForm

        If Not selectAbilitata Then
            frm.btnQuery.Visible = False
        End If

        RiempiCombo(db, ds, oggettiDaDatasetVellelio)

        frm.ShowDialog(frmParent)
        frm.Dispose()

    End Function

    Private Shared Sub RiempiCombo(ByVal db As FdDatabase, ByVal ds As DataSet, ByVal oggettiDaDatasetVellelio As Boolean)
        If oggettiDaDatasetVellelio Then
            For i As Integer = 0 To ds.Tables.Count - 1
                ' Names are upper-cased first, so "vwClienti" and "__Vw_X" go to views and
                ' "Clienti" to tables; up to three leading underscores are recognised.
                If ds.Tables(i).TableName.ToUpper.StartsWith("VW") Or ds.Tables(i).TableName.ToUpper.StartsWith("_VW") Or ds.Tables(i).TableName.ToUpper.StartsWith("__VW") Or ds.Tables(i).TableName.ToUpper.StartsWith("___VW") Then
                    frm.cmbNomiViste.Items.Add(ds.Tables(i).TableName)
                Else
                    frm.cmbNomiTabelle.Items.Add(ds.Tables(i).TableName)
                End If
            Next
        Else
            Dim q As New FdQuery(db, 30)
            ' In the SQL Server catalog, TYPE 'V' selects views and 'U' selects user tables, both
            ' sorted by name.
            q.CommandText = "SELECT Name FROM SYS.OBJECTS WHERE TYPE = 'V' ORDER BY Name"
            q.Execute()
            For i As Integer = 0 To q.Count - 1
                ' Moving to row i makes Row(0) return that row's Name column.
                q.MoveAt(i)
                frm.cmbNomiViste.Items.Add(q.Row(0).ToString)
            Next
            q.CommandText = "SELECT Name FROM SYS.OBJECTS WHERE TYPE = 'U' ORDER BY Name"
            q.Execute()
            For i As Integer = 0 To q.Count - 1
                q.MoveAt(i)
                frm.cmbNomiTabelle.Items.Add(q.Row(0).ToString)
            Next
        End If
        ' Preselecting the first entry lets the load buttons work at once; an empty combo is left
        ' with no selection.
        If frm.cmbNomiTabelle.Items.Count > 0 Then
            frm.cmbNomiTabelle.SelectedIndex = 0
        End If
        If frm.cmbNomiViste.Items.Count > 0 Then
            frm.cmbNomiViste.SelectedIndex = 0
        End If
    End Sub
#End Region ' FdVisualizzaDataSet

#Region "CambiaTabella"

    ''' <summary>
    ''' Hiding the grid when the chosen name changes keeps it from showing data under a name other
    ''' than the one loaded.
    ''' </summary>
    Private Sub cmbNomiTabelle_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbNomiTabelle.TextChanged
        cntSearch.Visible = False
    End Sub

    Private Sub cmbNomiViste_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbNomiViste.TextChanged
        cntSearch.Visible = False
    End Sub

    Private Sub btnAltraTabella_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTabella.Click
        CambioTabellaOVista(cmbNomiTabelle.Text)
    End Sub

    Private Sub btnAltraVista_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVista.Click
        CambioTabellaOVista(cmbNomiViste.Text)
    End Sub

    ''' <summary>
    ''' Saves settings under the old name and context before nomeTabella is overwritten, so they are
    ''' not stored under the new name.
    ''' </summary>
    Private Sub CambioTabellaOVista(ByVal nomeTabellaOVista As String)
        If contesto <> "" Then
            WriteToDocumentsAndSettings(cntSearch, nomeTabella, contesto, "", False, False)
        End If
        cntSearch.FdResetToNothing()
        cntSearch.FdDataset = dsLocale
        cntSearch.FdDataset_Visualization = dsLocale
        cntSearch.FdDatabase = dbLocale
        cntSearch.FdAllowDelete = False
        cntSearch.FdShowAllColumnsAtFirstVisualizationAdaptedInWidth = True

        nomeTabella = nomeTabellaOVista
        contesto = "Overview"

        cntSearch.FdTableName = nomeTabella
        ' Loads the saved configuration for the newly chosen name in the fixed "Overview" context.
        cntSearch.FdConfiguration = ReadFromDocumentsAndSettings(nomeTabella, contesto, "", ProfonditaDiLetturaXMLEnum.Sviluppatore, True, False)
        cntSearch.Visible = True
        cntSearch.FdSQLFilter = ""
    End Sub

    Private Sub btnVisualizzaQuery_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnQuery.Click
        VellelioComandiSQLLancio.Lancio(FdEditorBaseForm.OpenMode.Modal, _
            dbLocale, GetType(VellelioComandiSQLEditorForm).FullName, Me, GetTableName(), "", "Indagine comandi SQL", String.Empty)
    End Sub

    Private Sub btnChiudi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChiudi.Click
        Me.Close()
    End Sub

#End Region ' CambiaTabella

    ''' <summary>
    ''' Saves only while a table is shown, using the name and context held in the control's
    ''' configuration.
    ''' </summary>
    Private Sub FdVisualizzaDBInSearchControlForm_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Closed
        If cntSearch.Visible Then
            WriteToDocumentsAndSettings(cntSearch, cntSearch.FdConfiguration.XMLNomeTabella, cntSearch.FdConfiguration.XMLContesto, "", False, False)
        End If
    End Sub

    ''' <summary>
    ''' Hiding on cancel also means no settings are written when the form closes.
    ''' </summary>
    Private Sub cntSearch_FdCancelRequested(ByVal sender As Object, ByVal e As System.EventArgs) Handles cntSearch.FdCancelRequested
        cntSearch.Visible = False
    End Sub
End Class
