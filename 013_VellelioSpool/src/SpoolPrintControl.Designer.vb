<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SpoolPrintControl
	Inherits System.Windows.Forms.UserControl

	'UserControl esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
	<System.Diagnostics.DebuggerNonUserCode()> _
	Protected Overrides Sub Dispose(ByVal disposing As Boolean)
		If disposing Then
			If Not (components Is Nothing) Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(disposing)
	End Sub

	'Richiesto da Progettazione Windows Form
	Private components As System.ComponentModel.IContainer

  Friend WithEvents imlMain As System.Windows.Forms.ImageList
  Friend WithEvents lblCopies As Vellelio.UI.FdLabelExt
  Friend WithEvents nupCopies As System.Windows.Forms.NumericUpDown
  Friend WithEvents tltMain As System.Windows.Forms.ToolTip
  Friend WithEvents cmbPrinters As Vellelio.Spool.ComboBoxPrinters

  'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
  'Può essere modificata in Progettazione Windows Form.  
  'Non modificarla nella finestra dell'editor del codice.
  <System.Diagnostics.DebuggerStepThrough()> _
  Private Sub InitializeComponent()
    Me.components = New System.ComponentModel.Container()
    Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(SpoolPrintControl))
    Me.cmbPrinters = New Vellelio.Spool.ComboBoxPrinters()
    Me.imlMain = New System.Windows.Forms.ImageList(Me.components)
    Me.lblCopies = New Vellelio.UI.FdLabelExt()
    Me.nupCopies = New System.Windows.Forms.NumericUpDown()
    Me.tltMain = New System.Windows.Forms.ToolTip(Me.components)
    CType(Me.nupCopies, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SuspendLayout()
    '
    'cmbPrinters
    '
    Me.cmbPrinters.DisplayMember = "Name"
    Me.cmbPrinters.Dock = System.Windows.Forms.DockStyle.Fill
    Me.cmbPrinters.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
    Me.cmbPrinters.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
    Me.cmbPrinters.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.cmbPrinters.Location = New System.Drawing.Point(0, 0)
    Me.cmbPrinters.MaxDropDownItems = 20
    Me.cmbPrinters.Name = "cmbPrinters"
    Me.cmbPrinters.Size = New System.Drawing.Size(312, 22)
    Me.cmbPrinters.TabIndex = 0
    Me.cmbPrinters.ValueMember = "Name"
    '
    'imlMain
    '
    Me.imlMain.ImageSize = New System.Drawing.Size(16, 16)
    Me.imlMain.ImageStream = CType(resources.GetObject("imlMain.ImageStream"), System.Windows.Forms.ImageListStreamer)
    Me.imlMain.TransparentColor = System.Drawing.Color.Transparent
    '
    'lblCopies
    '
    Me.lblCopies.AutoSize = True
    Me.lblCopies.Dock = System.Windows.Forms.DockStyle.Right
    Me.lblCopies.Font = New System.Drawing.Font("Tahoma", 8.25!)
    Me.lblCopies.Location = New System.Drawing.Point(312, 0)
    Me.lblCopies.Name = "lblCopies"
    Me.lblCopies.Size = New System.Drawing.Size(36, 17)
    Me.lblCopies.TabIndex = 2
    Me.lblCopies.Text = "Copie:"
    Me.lblCopies.TextAlign = System.Drawing.ContentAlignment.BottomLeft
    '
    'nupCopies
    '
    Me.nupCopies.Dock = System.Windows.Forms.DockStyle.Right
    Me.nupCopies.Font = New System.Drawing.Font("Tahoma", 8.25!)
    Me.nupCopies.Location = New System.Drawing.Point(348, 0)
    Me.nupCopies.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
    Me.nupCopies.Name = "nupCopies"
    Me.nupCopies.Size = New System.Drawing.Size(40, 21)
    Me.nupCopies.TabIndex = 3
    Me.nupCopies.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
    Me.nupCopies.Value = New Decimal(New Integer() {1, 0, 0, 0})
    '
    'SpoolPrintControl
    '
    Me.Controls.Add(Me.cmbPrinters)
    Me.Controls.Add(Me.lblCopies)
    Me.Controls.Add(Me.nupCopies)
    Me.Name = "SpoolPrintControl"
    Me.Size = New System.Drawing.Size(388, 23)
    CType(Me.nupCopies, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)

  End Sub

End Class
