Namespace Report

    Partial Public Class FdReportControl
        Inherits System.Windows.Forms.UserControl

        'UserControl overrides dispose to clean up the component list.
        Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then
                If Not (components Is Nothing) Then
                    components.Dispose()
                End If
            End If
            MyBase.Dispose(disposing)
        End Sub

        'Required by the Windows Form Designer
        Private components As System.ComponentModel.IContainer

        Friend WithEvents imlMain As System.Windows.Forms.ImageList
        Friend WithEvents lblCopies As System.Windows.Forms.Label
        Friend WithEvents nupCopies As System.Windows.Forms.NumericUpDown
        Friend WithEvents btnPrint As System.Windows.Forms.Button
        Friend WithEvents btnPreview As System.Windows.Forms.Button
        Friend WithEvents cmbPrinters As Vellelio.Report.FdComboBoxPrinters
        Friend WithEvents btnExport As System.Windows.Forms.Button
        Friend WithEvents tltMain As System.Windows.Forms.ToolTip
        'NOTE: The following procedure is required by the Windows Form Designer
        'It can be modified using the Windows Form Designer.  
        'Do not modify it using the code editor.
        <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
            Me.components = New System.ComponentModel.Container
            Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FdReportControl))
            Me.cmbPrinters = New Vellelio.Report.FdComboBoxPrinters
            Me.btnPrint = New System.Windows.Forms.Button
            Me.imlMain = New System.Windows.Forms.ImageList(Me.components)
            Me.lblCopies = New System.Windows.Forms.Label
            Me.nupCopies = New System.Windows.Forms.NumericUpDown
            Me.btnPreview = New System.Windows.Forms.Button
            Me.btnExport = New System.Windows.Forms.Button
            Me.tltMain = New System.Windows.Forms.ToolTip(Me.components)
            CType(Me.nupCopies, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.SuspendLayout()
            '
            'cmbPrinters
            '
            Me.cmbPrinters.DisplayMember = "Description"
            Me.cmbPrinters.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
            Me.cmbPrinters.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            Me.cmbPrinters.Location = New System.Drawing.Point(0, 1)
            Me.cmbPrinters.Name = "cmbPrinters"
            Me.cmbPrinters.Size = New System.Drawing.Size(220, 21)
            Me.cmbPrinters.TabIndex = 0
            Me.cmbPrinters.ValueMember = "Name"
            '
            'btnPrint
            '
            Me.btnPrint.ImageIndex = 0
            Me.btnPrint.ImageList = Me.imlMain
            Me.btnPrint.Location = New System.Drawing.Point(224, 0)
            Me.btnPrint.Name = "btnPrint"
            Me.btnPrint.Size = New System.Drawing.Size(23, 23)
            Me.btnPrint.TabIndex = 1
            Me.tltMain.SetToolTip(Me.btnPrint, "Stampa")
            '
            'imlMain
            '
            Me.imlMain.ImageSize = New System.Drawing.Size(16, 16)
            Me.imlMain.ImageStream = CType(resources.GetObject("imlMain.ImageStream"), System.Windows.Forms.ImageListStreamer)
            Me.imlMain.TransparentColor = System.Drawing.Color.Transparent
            '
            'lblCopies
            '
            Me.lblCopies.Location = New System.Drawing.Point(252, 0)
            Me.lblCopies.Name = "lblCopies"
            Me.lblCopies.Size = New System.Drawing.Size(37, 23)
            Me.lblCopies.TabIndex = 2
            Me.lblCopies.Text = "Copie:"
            Me.lblCopies.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'nupCopies
            '
            Me.nupCopies.Location = New System.Drawing.Point(293, 1)
            Me.nupCopies.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
            Me.nupCopies.Name = "nupCopies"
            Me.nupCopies.Size = New System.Drawing.Size(40, 20)
            Me.nupCopies.TabIndex = 3
            Me.nupCopies.Value = New Decimal(New Integer() {1, 0, 0, 0})
            '
            'btnPreview
            '
            Me.btnPreview.ImageIndex = 1
            Me.btnPreview.ImageList = Me.imlMain
            Me.btnPreview.Location = New System.Drawing.Point(337, 0)
            Me.btnPreview.Name = "btnPreview"
            Me.btnPreview.Size = New System.Drawing.Size(23, 23)
            Me.btnPreview.TabIndex = 4
            Me.tltMain.SetToolTip(Me.btnPreview, "Anteprima")
            '
            'btnExport
            '
            Me.btnExport.ImageIndex = 2
            Me.btnExport.ImageList = Me.imlMain
            Me.btnExport.Location = New System.Drawing.Point(364, 0)
            Me.btnExport.Name = "btnExport"
            Me.btnExport.Size = New System.Drawing.Size(23, 23)
            Me.btnExport.TabIndex = 5
            Me.tltMain.SetToolTip(Me.btnExport, "Esporta su file")
            '
            'FdReportControl
            '
            Me.Controls.Add(Me.btnExport)
            Me.Controls.Add(Me.btnPreview)
            Me.Controls.Add(Me.nupCopies)
            Me.Controls.Add(Me.lblCopies)
            Me.Controls.Add(Me.btnPrint)
            Me.Controls.Add(Me.cmbPrinters)
            Me.Name = "FdReportControl"
            Me.Size = New System.Drawing.Size(388, 23)
            CType(Me.nupCopies, System.ComponentModel.ISupportInitialize).EndInit()
            Me.ResumeLayout(False)

        End Sub

    End Class

End Namespace
