Namespace Report

    Partial Class FdReportViewerForm
        Inherits System.Windows.Forms.Form

        Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
            If (disposing) Then
                If Not (components Is Nothing) Then
                    components.Dispose()
                End If
            End If
            MyBase.Dispose(disposing)
        End Sub

        Private components As System.ComponentModel.IContainer

        Friend WithEvents crvMain As CrystalDecisions.Windows.Forms.CrystalReportViewer

        <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
            Me.crvMain = New CrystalDecisions.Windows.Forms.CrystalReportViewer
            Me.SuspendLayout()
            '
            'crvMain
            '
            Me.crvMain.ActiveViewIndex = -1
            Me.crvMain.ToolPanelView = CrystalDecisions.Windows.Forms.ToolPanelViewType.ParameterPanel
            Me.crvMain.Dock = System.Windows.Forms.DockStyle.Fill
            Me.crvMain.Location = New System.Drawing.Point(0, 0)
            Me.crvMain.Name = "crvMain"
            Me.crvMain.ReportSource = Nothing
            Me.crvMain.ShowCloseButton = False
            Me.crvMain.ShowExportButton = False
            Me.crvMain.ShowGroupTreeButton = False
            Me.crvMain.ShowPrintButton = False
            Me.crvMain.Size = New System.Drawing.Size(794, 568)
            Me.crvMain.TabIndex = 0
            '
            'FdFormReportViewer
            '
            Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
            Me.ClientSize = New System.Drawing.Size(794, 568)
            Me.Controls.Add(Me.crvMain)
            Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
            Me.MaximizeBox = False
            Me.MinimizeBox = False
            Me.Name = "FdFormReportViewer"
            Me.ShowInTaskbar = False
            Me.Text = "Report Viewer"
            Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
            Me.ResumeLayout(False)

        End Sub

    End Class

End Namespace
