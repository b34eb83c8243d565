' Stands in for Crystal Reports for .NET (CrystalDecisions.Windows.Forms.CrystalReportViewer): a
' plain viewer written from the project's callers. It shows the tables of its ReportSource in a
' grid (a list picks the table when there are several), with print, export, refresh and zoom.
Option Strict On

Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

Namespace CrystalDecisions.Windows.Forms

    Public Enum ToolPanelViewType
        None = 0
        GroupTree = 1
        ParameterPanel = 2
    End Enum

    Public Class ZoomEventArgs
        Inherits EventArgs

        Private ReadOnly _newZoomFactor As Integer

        Public Sub New(ByVal newZoomFactor As Integer)
            _newZoomFactor = newZoomFactor
        End Sub

        ''' <summary>The zoom the user chose, in percent.</summary>
        Public ReadOnly Property NewZoomFactor() As Integer
            Get
                Return _newZoomFactor
            End Get
        End Property
    End Class

    Public Delegate Sub ZoomEventHandler(ByVal source As Object, ByVal e As ZoomEventArgs)

    Public Class CrystalReportViewer
        Inherits UserControl

        Private Shared ReadOnly ZoomLevels As Integer() = {25, 50, 75, 100, 125, 150, 200}

        Private ReadOnly _bar As New ToolStrip()
        Private ReadOnly _btnPrint As New ToolStripButton("Print")
        Private ReadOnly _btnExport As New ToolStripButton("Export")
        Private ReadOnly _btnRefresh As New ToolStripButton("Refresh")
        Private ReadOnly _cmbTables As New ToolStripComboBox()
        Private ReadOnly _cmbZoom As New ToolStripComboBox()
        Private ReadOnly _grid As New DataGridView()
        Private ReadOnly _baseFont As Font

        Private _reportSource As Object
        Private _report As ReportDocument
        Private _tables As DataTable() = New DataTable() {}
        Private _zoom As Integer = 100
        Private _settingZoom As Boolean
        Private _showPrintButton As Boolean = True
        Private _showExportButton As Boolean = True
        Private _showRefreshButton As Boolean = True

        ''' <summary>Raised when the user picks a zoom.</summary>
        Public Event ViewZoom As ZoomEventHandler

        Public Sub New()
            MyBase.New()
            _grid.Name = "grid"
            _grid.Dock = DockStyle.Fill
            _grid.ReadOnly = True
            _grid.AllowUserToAddRows = False
            _grid.AllowUserToDeleteRows = False
            _grid.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.DisplayedCells
            _baseFont = _grid.Font
            _cmbTables.DropDownStyle = ComboBoxStyle.DropDownList
            _cmbTables.Visible = False
            _cmbZoom.DropDownStyle = ComboBoxStyle.DropDownList
            For Each level In ZoomLevels
                _cmbZoom.Items.Add(level.ToString() & "%")
            Next
            _cmbZoom.SelectedIndex = Array.IndexOf(ZoomLevels, 100)
            _bar.Items.AddRange(New ToolStripItem() {_btnPrint, _btnExport, _btnRefresh, _cmbZoom, _cmbTables})
            _bar.Dock = DockStyle.Top
            Controls.Add(_grid)
            Controls.Add(_bar)
            AddHandler _btnPrint.Click, AddressOf Print_Click
            AddHandler _btnExport.Click, AddressOf Export_Click
            AddHandler _btnRefresh.Click, AddressOf Refresh_Click
            AddHandler _cmbTables.SelectedIndexChanged, AddressOf Tables_SelectedIndexChanged
            AddHandler _cmbZoom.SelectedIndexChanged, AddressOf Zoom_SelectedIndexChanged
        End Sub

#Region " Report source "

        ''' <summary>The report shown (a ReportDocument); Nothing empties the viewer.</summary>
        Public Property ReportSource() As Object
            Get
                Return _reportSource
            End Get
            Set(ByVal value As Object)
                If _report IsNot Nothing Then RemoveHandler _report.DataChanged, AddressOf Report_DataChanged
                _reportSource = value
                ' Only a ReportDocument is shown here. Any other value, such as a path to a report
                ' file, gives Nothing and leaves the viewer empty in this stub, whereas the
                ' Crystal viewer also loads a report from its file path.
                _report = TryCast(value, ReportDocument)
                If _report IsNot Nothing Then AddHandler _report.DataChanged, AddressOf Report_DataChanged
                ShowData()
            End Set
        End Property

        Private Sub Report_DataChanged(ByVal sender As Object, ByVal e As EventArgs)
            ShowData()
        End Sub

        Private Sub ShowData()
            _tables = If(_report Is Nothing, New DataTable() {}, _report.Tables())
            _cmbTables.Items.Clear()
            For Each table In _tables
                _cmbTables.Items.Add(table.TableName)
            Next
            _cmbTables.Visible = _tables.Length > 1
            If _tables.Length > 0 Then
                _cmbTables.SelectedIndex = 0
            Else
                _grid.DataSource = Nothing
            End If
            _btnPrint.Enabled = _report IsNot Nothing
            _btnExport.Enabled = _report IsNot Nothing
            _btnRefresh.Enabled = _report IsNot Nothing
        End Sub

        Private Sub Tables_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs)
            If _cmbTables.SelectedIndex >= 0 Then _grid.DataSource = _tables(_cmbTables.SelectedIndex)
        End Sub

#End Region

#Region " Toolbar "

        Public Property ShowPrintButton() As Boolean
            Get
                Return _showPrintButton
            End Get
            Set(ByVal value As Boolean)
                _showPrintButton = value
                _btnPrint.Visible = value
            End Set
        End Property

        Public Property ShowExportButton() As Boolean
            Get
                Return _showExportButton
            End Get
            Set(ByVal value As Boolean)
                _showExportButton = value
                _btnExport.Visible = value
            End Set
        End Property

        Public Property ShowRefreshButton() As Boolean
            Get
                Return _showRefreshButton
            End Get
            Set(ByVal value As Boolean)
                _showRefreshButton = value
                _btnRefresh.Visible = value
            End Set
        End Property

        ' Kept as set: the grid has no close button, group tree, text search, logo, page edge,
        ' tool panel or several views.
        Public Property ShowCloseButton() As Boolean = True
        Public Property ShowGroupTreeButton() As Boolean = True
        Public Property ShowTextSearchButton() As Boolean = True
        Public Property ShowLogo() As Boolean = True
        Public Property DisplayBackgroundEdge() As Boolean = True
        Public Property ToolPanelView() As ToolPanelViewType = ToolPanelViewType.GroupTree
        Public Property ActiveViewIndex() As Integer = -1

        Private Sub Print_Click(ByVal sender As Object, ByVal e As EventArgs)
            Using dlg As New PrintDialog()
                dlg.AllowSomePages = True
                dlg.UseEXDialog = True
                If dlg.ShowDialog(Me) <> DialogResult.OK Then Return
                Try
                    Dim s = dlg.PrinterSettings
                    _report.PrintOptions.PrinterName = s.PrinterName
                    If s.PrintRange = Drawing.Printing.PrintRange.SomePages Then
                        _report.PrintToPrinter(s.Copies, s.Collate, s.FromPage, s.ToPage)
                    Else
                        _report.PrintToPrinter(s.Copies, s.Collate, 0, 0)
                    End If
                Catch ex As Exception
                    MessageBox.Show(Me, ex.Message, "Print", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End Try
            End Using
        End Sub

        Private Sub Export_Click(ByVal sender As Object, ByVal e As EventArgs)
            ' The export dialog of this stub offers only these five formats, matched to the filter
            ' entries by position. The Crystal viewer's export dialog also offers the Crystal
            ' Reports (.rpt) format.
            Dim formats = {ExportFormatType.PortableDocFormat, ExportFormatType.Excel, ExportFormatType.WordForWindows, ExportFormatType.RichText, ExportFormatType.HTML40}
            Using dlg As New SaveFileDialog()
                dlg.Filter = "PDF (*.pdf)|*.pdf|Excel (*.xls)|*.xls|Word (*.doc)|*.doc|Rich Text Format (*.rtf)|*.rtf|HTML (*.htm)|*.htm"
                If dlg.ShowDialog(Me) <> DialogResult.OK Then Return
                Try
                    _report.ExportToDisk(formats(dlg.FilterIndex - 1), dlg.FileName)
                Catch ex As Exception
                    MessageBox.Show(Me, ex.Message, "Export", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End Try
            End Using
        End Sub

        Private Sub Refresh_Click(ByVal sender As Object, ByVal e As EventArgs)
            _report.Refresh()
        End Sub

#End Region

#Region " Zoom "

        ''' <summary>Zooms the grid to zoomFactor percent; 1 (page width) and 2 (whole page) show it at 100.</summary>
        Public Sub Zoom(ByVal zoomFactor As Integer)
            ' Every factor below 10 becomes 100, so the fit to page width (1) and to the whole
            ' page (2) that the Crystal viewer does never happens in this stub.
            Dim factor = If(zoomFactor < 10, 100, zoomFactor)
            ' Callers zoom again on every paint: an unchanged zoom must not redraw.
            If factor = _zoom Then Return
            _zoom = factor
            _grid.Font = New Font(_baseFont.FontFamily, _baseFont.Size * factor / 100.0F, _baseFont.Style)
            _settingZoom = True
            _cmbZoom.SelectedIndex = Array.IndexOf(ZoomLevels, factor)
            _settingZoom = False
        End Sub

        Private Sub Zoom_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs)
            If _settingZoom OrElse _cmbZoom.SelectedIndex < 0 Then Return
            Dim factor = ZoomLevels(_cmbZoom.SelectedIndex)
            Zoom(factor)
            RaiseEvent ViewZoom(Me, New ZoomEventArgs(factor))
        End Sub

#End Region

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing AndAlso _report IsNot Nothing Then RemoveHandler _report.DataChanged, AddressOf Report_DataChanged
            MyBase.Dispose(disposing)
        End Sub

    End Class

End Namespace
