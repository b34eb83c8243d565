Imports SelveLia.DB
Imports Vellelio.Configuration

''' <summary>
''' Lists the packages of the system database (Packages) and exports the ticked ones with their
''' details and source files to an XML file (ImportExportPackage.ExportXML).
''' </summary>
Public Class EsportaPackageForm
    Inherits UI.FdExtensionBaseForm

    ''' <summary>
    ''' Name of the tick-box column. It is the only editable column and the one the click handler
    ''' reads.
    ''' </summary>
    Private Const NomeColonna_Esporta As String = "Esporta"

    Private WithEvents grdPackages As New DataGridView
    Private WithEvents btnEsporta As New Button
    Private WithEvents btnAnnulla As New Button
    ''' <summary>
    ''' One row per package, holding its name and its database use. It is filled in OnLoad and read
    ''' back on export.
    ''' </summary>
    Private _elenco As New DataTable

    ''' <summary>
    ''' Must be set before the form is shown: OnLoad loads its Packages table.
    ''' </summary>
    Public Property AdDBSystem As AdDBSelveLia

    Public Sub New()
        Me.Text = "Esportazione packages"
        Me.ClientSize = New Size(520, 422)
        Me.StartPosition = FormStartPosition.CenterScreen
        grdPackages.SetBounds(8, 8, 504, 348)
        grdPackages.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        grdPackages.AllowUserToAddRows = False
        grdPackages.AllowUserToDeleteRows = False
        grdPackages.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
        btnEsporta.SetBounds(356, 364, 75, 28)
        btnEsporta.Text = "Esporta"
        btnEsporta.Anchor = AnchorStyles.Bottom Or AnchorStyles.Right
        btnAnnulla.SetBounds(437, 364, 75, 28)
        btnAnnulla.Text = "Annulla"
        btnAnnulla.Anchor = AnchorStyles.Bottom Or AnchorStyles.Right
        btnAnnulla.DialogResult = DialogResult.Cancel
        Me.Controls.AddRange(New Control() {grdPackages, btnEsporta, btnAnnulla})
        Me.CancelButton = btnAnnulla
    End Sub

    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)
        _elenco.Columns.Add(NomeColonna_Esporta, GetType(Boolean))
        _elenco.Columns.Add(ImportExportPackage.NomeColonna_Package, GetType(String)).ReadOnly = True
        _elenco.Columns.Add(ImportExportPackage.NomeColonna_UtilizzoDatabase, GetType(String)).ReadOnly = True
        ' Reads the package and database-use columns into AdDBSystem.Packages.Table. The loop
        ' below copies them, each row unticked.
        AdDBSystem.Packages.Load("", AdDBSystem.Packages.PackageColumn.ColumnName & ", " & AdDBSystem.Packages.UtilizzoDatabaseColumn.ColumnName)
        For Each row As DataRow In AdDBSystem.Packages.Table.Rows
            _elenco.Rows.Add(False, row(AdDBSystem.Packages.PackageColumn.ColumnName), row(AdDBSystem.Packages.UtilizzoDatabaseColumn.ColumnName))
        Next
        grdPackages.DataSource = _elenco
    End Sub

    Private Sub btnEsporta_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEsporta.Click
        ' Commits a tick still being edited in the current cell, so it is seen when _elenco is
        ' read.
        grdPackages.EndEdit()
        Dim packages As New List(Of ImportExportPackage.PackagesStruct)
        For Each row As DataRow In _elenco.Rows
            If CBool(row(NomeColonna_Esporta)) Then
                ' Each ticked row becomes a PackagesStruct pairing the package with its database
                ' use, kept in grid order.
                packages.Add(New ImportExportPackage.PackagesStruct With {.Package = CStr(row(ImportExportPackage.NomeColonna_Package)), _
                                                                         .UtilizzoDatabase = CStr(row(ImportExportPackage.NomeColonna_UtilizzoDatabase))})
            End If
        Next
        If packages.Count = 0 Then
            MsgBox.Warning(Me, "Selezionare almeno un package da esportare.", False)
            Return
        End If
        Dim dlg As New SaveFileDialog
        dlg.DefaultExt = "xml"
        dlg.AddExtension = True
        dlg.OverwritePrompt = True
        dlg.Filter = "XML files (*.xml)|*.xml"
        dlg.Title = "Selezionare il file su cui esportare"
        ' Release VS2003 starts in DefaultDirectory2003; any other release starts in
        ' DefaultDirectory2015.
        dlg.InitialDirectory = If(Env.ProductRelease = Configuration.Env.ProductReleaseEnum.VS2003, ImportExportPackage.DefaultDirectory2003, ImportExportPackage.DefaultDirectory2015)
        ' Only the first ticked package names the file. A package Vendite gives "Vendite al "
        ' followed by today's date as dd-MM-yyyy, and AddExtension appends .xml.
        dlg.FileName = packages(0).Package & " al " & Today.ToString("dd-MM-yyyy")
        ' Cancelling the save dialog leaves this form open with nothing exported.
        If dlg.ShowDialog(Me) <> DialogResult.OK Then Return
        ' silentMode False: ExportXML may show its own messages to the user.
        ImportExportPackage.ExportXML(AdDBSystem, packages.ToArray(), dlg.FileName, False)
        ' Closes the dialog with OK once the export has been attempted.
        Me.DialogResult = DialogResult.OK
    End Sub

End Class
