<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SearchReportStandardForm
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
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

    'Nota: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    Friend WithEvents SpoolPrintControl1 As Spool.SpoolPrintControl
    Friend WithEvents SpoolImmediatoControl1 As Spool.SpoolImmediatoControl
    Friend WithEvents lblRigaRossaLeft As Vellelio.UI.FdLabelExt
    Friend WithEvents lblRigaRossaRight As Vellelio.UI.FdLabelExt
    Friend WithEvents lblRigaRossaBottom As Vellelio.UI.FdLabelExt
    Friend WithEvents lblRigaRossaTop As Vellelio.UI.FdLabelExt
    Friend WithEvents btnAnnulla As Vellelio.UI.FdButtonExt
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
    Me.SpoolPrintControl1 = New Vellelio.Spool.SpoolPrintControl
    Me.SpoolImmediatoControl1 = New Vellelio.Spool.SpoolImmediatoControl
    Me.lblRigaRossaLeft = New Vellelio.UI.FdLabelExt
    Me.lblRigaRossaRight = New Vellelio.UI.FdLabelExt
    Me.lblRigaRossaBottom = New Vellelio.UI.FdLabelExt
    Me.lblRigaRossaTop = New Vellelio.UI.FdLabelExt
    Me.btnAnnulla = New Vellelio.UI.FdButtonExt
    Me.SuspendLayout()
    '
    'SpoolPrintControl1
    '
    Me.SpoolPrintControl1.Location = New System.Drawing.Point(8, 8)
    Me.SpoolPrintControl1.Name = "SpoolPrintControl1"
    Me.SpoolPrintControl1.Size = New System.Drawing.Size(680, 22)
    Me.SpoolPrintControl1.TabIndex = 0
    '
    'SpoolImmediatoControl1
    '
    Me.SpoolImmediatoControl1.FdBorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.SpoolImmediatoControl1.FdDescription = ""
    Me.SpoolImmediatoControl1.FdPrintDescription = "&Stampa"
    Me.SpoolImmediatoControl1.FdSaveFileDescription = "Salva su file"
    Me.SpoolImmediatoControl1.FdVisualizeDescription = "&Visualizza"
    Me.SpoolImmediatoControl1.FdVisualizeHeader = False
    Me.SpoolImmediatoControl1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.SpoolImmediatoControl1.Location = New System.Drawing.Point(8, 36)
    Me.SpoolImmediatoControl1.Name = "SpoolImmediatoControl1"
    Me.SpoolImmediatoControl1.Size = New System.Drawing.Size(680, 31)
    Me.SpoolImmediatoControl1.TabIndex = 1
    '
    'lblRigaRossaLeft
    '
    Me.lblRigaRossaLeft.BackColor = System.Drawing.Color.Red
    Me.lblRigaRossaLeft.Dock = System.Windows.Forms.DockStyle.Left
    Me.lblRigaRossaLeft.FdTranslate = True
    Me.lblRigaRossaLeft.Location = New System.Drawing.Point(0, 3)
    Me.lblRigaRossaLeft.Name = "lblRigaRossaLeft"
    Me.lblRigaRossaLeft.Size = New System.Drawing.Size(3, 70)
    Me.lblRigaRossaLeft.TabIndex = 27
    Me.lblRigaRossaLeft.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'lblRigaRossaRight
    '
    Me.lblRigaRossaRight.BackColor = System.Drawing.Color.Red
    Me.lblRigaRossaRight.Dock = System.Windows.Forms.DockStyle.Right
    Me.lblRigaRossaRight.FdTranslate = True
    Me.lblRigaRossaRight.Location = New System.Drawing.Point(845, 3)
    Me.lblRigaRossaRight.Name = "lblRigaRossaRight"
    Me.lblRigaRossaRight.Size = New System.Drawing.Size(3, 70)
    Me.lblRigaRossaRight.TabIndex = 26
    Me.lblRigaRossaRight.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'lblRigaRossaBottom
    '
    Me.lblRigaRossaBottom.BackColor = System.Drawing.Color.Red
    Me.lblRigaRossaBottom.Dock = System.Windows.Forms.DockStyle.Bottom
    Me.lblRigaRossaBottom.FdTranslate = True
    Me.lblRigaRossaBottom.Location = New System.Drawing.Point(0, 73)
    Me.lblRigaRossaBottom.Name = "lblRigaRossaBottom"
    Me.lblRigaRossaBottom.Size = New System.Drawing.Size(848, 3)
    Me.lblRigaRossaBottom.TabIndex = 25
    Me.lblRigaRossaBottom.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'lblRigaRossaTop
    '
    Me.lblRigaRossaTop.BackColor = System.Drawing.Color.Red
    Me.lblRigaRossaTop.Dock = System.Windows.Forms.DockStyle.Top
    Me.lblRigaRossaTop.FdTranslate = True
    Me.lblRigaRossaTop.Location = New System.Drawing.Point(0, 0)
    Me.lblRigaRossaTop.Name = "lblRigaRossaTop"
    Me.lblRigaRossaTop.Size = New System.Drawing.Size(848, 3)
    Me.lblRigaRossaTop.TabIndex = 24
    Me.lblRigaRossaTop.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'btnAnnulla
    '
    Me.btnAnnulla.DialogResult = System.Windows.Forms.DialogResult.Cancel
    Me.btnAnnulla.FdTranslate = True
    Me.btnAnnulla.FlatStyle = System.Windows.Forms.FlatStyle.System
    Me.btnAnnulla.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.btnAnnulla.Location = New System.Drawing.Point(712, 12)
    Me.btnAnnulla.Name = "btnAnnulla"
    Me.btnAnnulla.Size = New System.Drawing.Size(124, 52)
    Me.btnAnnulla.TabIndex = 28
    Me.btnAnnulla.Text = "Annulla"
    '
    'SearchReportStandardForm
    '
    Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
    Me.ClientSize = New System.Drawing.Size(848, 76)
    Me.ControlBox = False
    Me.Controls.Add(Me.btnAnnulla)
    Me.Controls.Add(Me.lblRigaRossaLeft)
    Me.Controls.Add(Me.lblRigaRossaRight)
    Me.Controls.Add(Me.lblRigaRossaBottom)
    Me.Controls.Add(Me.lblRigaRossaTop)
    Me.Controls.Add(Me.SpoolImmediatoControl1)
    Me.Controls.Add(Me.SpoolPrintControl1)
    Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
    Me.Name = "SearchReportStandardForm"
    Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
    Me.Text = "SearchReportStandardForm"
    Me.ResumeLayout(False)

  End Sub

End Class
