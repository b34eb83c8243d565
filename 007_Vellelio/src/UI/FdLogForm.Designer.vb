Namespace UI
Partial Friend Class FdLogForm
    Inherits FdForm

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    Friend WithEvents txtOutput As System.Windows.Forms.TextBox
    Friend WithEvents sfdOutput As System.Windows.Forms.SaveFileDialog
    Friend WithEvents tlbMain As System.Windows.Forms.ToolBar
    Friend WithEvents tbbSave As System.Windows.Forms.ToolBarButton
    Friend WithEvents imlToolBar As System.Windows.Forms.ImageList
    Friend WithEvents tbbCopy As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbbPrint As System.Windows.Forms.ToolBarButton
    Friend WithEvents cmpPrintDocument As System.Drawing.Printing.PrintDocument
    Friend WithEvents prdMain As System.Windows.Forms.PrintDialog

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nella finestra di modifica del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FdLogForm))
        Me.txtOutput = New System.Windows.Forms.TextBox()
        Me.sfdOutput = New System.Windows.Forms.SaveFileDialog()
        Me.tlbMain = New System.Windows.Forms.ToolBar()
        Me.tbbSave = New System.Windows.Forms.ToolBarButton()
        Me.tbbCopy = New System.Windows.Forms.ToolBarButton()
        Me.tbbPrint = New System.Windows.Forms.ToolBarButton()
        Me.imlToolBar = New System.Windows.Forms.ImageList(Me.components)
        Me.cmpPrintDocument = New System.Drawing.Printing.PrintDocument()
        Me.prdMain = New System.Windows.Forms.PrintDialog()
        Me.SuspendLayout()
        '
        'txtOutput
        '
        Me.txtOutput.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtOutput.BackColor = System.Drawing.SystemColors.Window
        Me.txtOutput.Location = New System.Drawing.Point(0, 28)
        Me.txtOutput.Multiline = True
        Me.txtOutput.Name = "txtOutput"
        Me.txtOutput.ReadOnly = True
        Me.txtOutput.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtOutput.Size = New System.Drawing.Size(793, 539)
        Me.txtOutput.TabIndex = 0
        Me.txtOutput.Text = ""
        '
        'sfdOutput
        '
        Me.sfdOutput.Filter = "Documenti di testo (*.txt)|*.txt"
        Me.sfdOutput.Title = "Salva outpu con nome"
        '
        'tlbMain
        '
        Me.tlbMain.Appearance = System.Windows.Forms.ToolBarAppearance.Flat
        Me.tlbMain.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tlbMain.Buttons.AddRange(New System.Windows.Forms.ToolBarButton() {Me.tbbSave, Me.tbbCopy, Me.tbbPrint})
        Me.tlbMain.DropDownArrows = True
        Me.tlbMain.ImageList = Me.imlToolBar
        Me.tlbMain.Location = New System.Drawing.Point(0, 0)
        Me.tlbMain.Name = "tlbMain"
        Me.tlbMain.ShowToolTips = True
        Me.tlbMain.Size = New System.Drawing.Size(792, 29)
        Me.tlbMain.TabIndex = 1
        '
        'tbbSave
        '
        Me.tbbSave.ImageIndex = 0
        Me.tbbSave.ToolTipText = "Salva"
        '
        'tbbCopy
        '
        Me.tbbCopy.ImageIndex = 1
        Me.tbbCopy.ToolTipText = "Copia"
        '
        'tbbPrint
        '
        Me.tbbPrint.ImageIndex = 2
        Me.tbbPrint.ToolTipText = "Stampa"
        '
        'imlToolBar
        '
        Me.imlToolBar.ImageSize = New System.Drawing.Size(16, 16)
        Me.imlToolBar.ImageStream = CType(resources.GetObject("imlToolBar.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imlToolBar.TransparentColor = System.Drawing.Color.Transparent
        '
        'cmpPrintDocument
        '
        Me.cmpPrintDocument.DocumentName = "Output print"
        '
        'prdMain
        '
        Me.prdMain.Document = Me.cmpPrintDocument
        '
        'FdLogForm
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(792, 566)
        Me.Controls.Add(Me.tlbMain)
        Me.Controls.Add(Me.txtOutput)
        Me.FdCloseEnabled = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(400, 300)
        Me.Name = "FdLogForm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Output"
        Me.WindowState = System.Windows.Forms.FormWindowState.Normal
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
