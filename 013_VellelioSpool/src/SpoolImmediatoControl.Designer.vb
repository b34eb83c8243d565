Imports Vellelio.UI
Imports Vellelio.UI.Enums

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SpoolImmediatoControl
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

    Friend WithEvents pnlMain As System.Windows.Forms.Panel
    Friend WithEvents lblHeader As FdLabelExt
    Friend WithEvents btnPrint As FdButtonExt
    Friend WithEvents btnVisualize As FdButtonExt
    Friend WithEvents pnlButtons As System.Windows.Forms.Panel
    Friend WithEvents btnSaveFile As FdDropDownButtonExt


    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.pnlMain = New System.Windows.Forms.Panel
        Me.pnlButtons = New System.Windows.Forms.Panel
        Me.btnPrint = New FdButtonExt
        Me.btnVisualize = New FdButtonExt
        Me.btnSaveFile = New FdDropDownButtonExt
        Me.lblHeader = New FdLabelExt
        Me.pnlMain.SuspendLayout()
        Me.pnlButtons.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlMain
        '
        Me.pnlMain.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlMain.Controls.Add(Me.pnlButtons)
        Me.pnlMain.Controls.Add(Me.lblHeader)
        Me.pnlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlMain.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.pnlMain.Location = New System.Drawing.Point(0, 0)
        Me.pnlMain.Name = "pnlMain"
        Me.pnlMain.Size = New System.Drawing.Size(320, 52)
        Me.pnlMain.TabIndex = 0
        '
        'pnlButtons
        '
        Me.pnlButtons.Controls.Add(Me.btnPrint)
        Me.pnlButtons.Controls.Add(Me.btnVisualize)
        Me.pnlButtons.Controls.Add(Me.btnSaveFile)
        Me.pnlButtons.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlButtons.Location = New System.Drawing.Point(0, 20)
        Me.pnlButtons.Name = "pnlButtons"
        Me.pnlButtons.Size = New System.Drawing.Size(318, 30)
        Me.pnlButtons.TabIndex = 1
        '
        'btnPrint
        '
        Me.btnPrint.FdButtonType = ButtonType.Normale
        Me.btnPrint.FdIterationAcceleration = CType(0, Decimal)
        Me.btnPrint.FdTranslate = True
        Me.btnPrint.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnPrint.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnPrint.Location = New System.Drawing.Point(3, 4)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(100, 23)
        Me.btnPrint.TabIndex = 0
        Me.btnPrint.Text = "&Stampa"
        '
        'btnVisualize
        '
        Me.btnVisualize.FdButtonType = ButtonType.Normale
        Me.btnVisualize.FdIterationAcceleration = CType(0, Decimal)
        Me.btnVisualize.FdTranslate = True
        Me.btnVisualize.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnVisualize.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnVisualize.Location = New System.Drawing.Point(109, 4)
        Me.btnVisualize.Name = "btnVisualize"
        Me.btnVisualize.Size = New System.Drawing.Size(100, 23)
        Me.btnVisualize.TabIndex = 1
        Me.btnVisualize.Text = "&Visualizza"
        '
        'btnSaveFile
        '
        Me.btnSaveFile.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnSaveFile.FdActionItems = New String() {Nothing}
        Me.btnSaveFile.FdCurrentActionName = ""
        Me.btnSaveFile.FdDefaultActionIndex = 0
        Me.btnSaveFile.FdFlatStype = System.Windows.Forms.FlatStyle.System
        Me.btnSaveFile.Location = New System.Drawing.Point(216, 4)
        Me.btnSaveFile.Name = "btnSaveFile"
        Me.btnSaveFile.Size = New System.Drawing.Size(100, 23)
        Me.btnSaveFile.TabIndex = 2
        '
        'lblHeader
        '
        Me.lblHeader.BackColor = System.Drawing.Color.DodgerBlue
        Me.lblHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblHeader.FdTranslate = True
        Me.lblHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblHeader.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.lblHeader.Location = New System.Drawing.Point(0, 0)
        Me.lblHeader.Name = "lblHeader"
        Me.lblHeader.Size = New System.Drawing.Size(318, 20)
        Me.lblHeader.TabIndex = 0
        Me.lblHeader.Text = "Azione da intraprendere sul report generato"
        Me.lblHeader.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SpoolImmediatoControl
        '
        Me.Controls.Add(Me.pnlMain)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "SpoolImmediatoControl"
        Me.Size = New System.Drawing.Size(320, 52)
        Me.pnlMain.ResumeLayout(False)
        Me.pnlButtons.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
