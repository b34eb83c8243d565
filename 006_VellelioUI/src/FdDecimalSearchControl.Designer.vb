<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FdDecimalSearchControl
    Inherits FdSearchControlBase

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

    Friend WithEvents txtFrom As FdDecimalBoxExt
    Friend WithEvents txtTo As FdDecimalBoxExt
    Friend WithEvents lblTo As FdLabelExt
    Friend WithEvents lblFrom As FdLabelExt
    Friend WithEvents txtScattered As FdTextBoxExt
    Friend WithEvents lblScattered As FdLabelExt
    Public WithEvents lblRigaRossa As System.Windows.Forms.Label
    Private tooltipScattered As System.Windows.Forms.ToolTip


    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.txtFrom = New Vellelio.UI.FdDecimalBoxExt
        Me.txtTo = New Vellelio.UI.FdDecimalBoxExt
        Me.lblTo = New Vellelio.UI.FdLabelExt
        Me.lblFrom = New Vellelio.UI.FdLabelExt
        Me.txtScattered = New Vellelio.UI.FdTextBoxExt
        Me.lblScattered = New Vellelio.UI.FdLabelExt
        Me.lblRigaRossa = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'txtFrom
        '
        Me.txtFrom.FdDescrizione = ""
        Me.txtFrom.FdDisableCalculator = True
        Me.txtFrom.FdMaxLengthManualSet = False
        Me.txtFrom.FdPrecision = 27
        Me.txtFrom.FdScale = CType(9, Short)
        Me.txtFrom.Location = New System.Drawing.Point(248, 0)
        Me.txtFrom.Name = "txtFrom"
        Me.txtFrom.Size = New System.Drawing.Size(32, 20)
        Me.txtFrom.TabIndex = 2
        Me.txtFrom.Text = ""
        Me.txtFrom.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtTo
        '
        Me.txtTo.FdDescrizione = ""
        Me.txtTo.FdDisableCalculator = True
        Me.txtTo.FdMaxLengthManualSet = False
        Me.txtTo.FdPrecision = 27
        Me.txtTo.FdScale = CType(9, Short)
        Me.txtTo.Location = New System.Drawing.Point(304, 0)
        Me.txtTo.Name = "txtTo"
        Me.txtTo.Size = New System.Drawing.Size(32, 20)
        Me.txtTo.TabIndex = 4
        Me.txtTo.Text = ""
        Me.txtTo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblTo
        '
        Me.lblTo.FdTooltipText = ""
        Me.lblTo.FdTranslate = True
        Me.lblTo.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.lblTo.Location = New System.Drawing.Point(284, 4)
        Me.lblTo.Name = "lblTo"
        Me.lblTo.Size = New System.Drawing.Size(16, 16)
        Me.lblTo.TabIndex = 3
        Me.lblTo.Text = "a"
        Me.lblTo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblFrom
        '
        Me.lblFrom.FdTooltipText = ""
        Me.lblFrom.FdTranslate = True
        Me.lblFrom.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.lblFrom.Location = New System.Drawing.Point(204, 4)
        Me.lblFrom.Name = "lblFrom"
        Me.lblFrom.Size = New System.Drawing.Size(48, 16)
        Me.lblFrom.TabIndex = 1
        Me.lblFrom.Text = "Da"
        Me.lblFrom.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtScattered
        '
        Me.txtScattered.FdCaratteriAccettatiElenco = ""
        Me.txtScattered.FdDescrizione = ""
        Me.txtScattered.FdDescrizioniRichtextRicercaAbilitata = False
        Me.txtScattered.FdMaxLengthManualSet = False
        Me.txtScattered.FdNomeTabellaDescrizioniUtilizzoDatabase = ""
        Me.txtScattered.Location = New System.Drawing.Point(408, 0)
        Me.txtScattered.Name = "txtScattered"
        Me.txtScattered.Size = New System.Drawing.Size(32, 20)
        Me.txtScattered.TabIndex = 6
        Me.txtScattered.Text = ""
        '
        'lblScattered
        '
        Me.lblScattered.FdTooltipText = ""
        Me.lblScattered.FdTranslate = True
        Me.lblScattered.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.lblScattered.Location = New System.Drawing.Point(340, 4)
        Me.lblScattered.Name = "lblScattered"
        Me.lblScattered.Size = New System.Drawing.Size(64, 16)
        Me.lblScattered.TabIndex = 5
        Me.lblScattered.Text = "Valori sparsi "
        Me.lblScattered.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblRigaRossa
        '
        Me.lblRigaRossa.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblRigaRossa.BackColor = System.Drawing.Color.Red
        Me.lblRigaRossa.Location = New System.Drawing.Point(0, 22)
        Me.lblRigaRossa.Name = "lblRigaRossa"
        Me.lblRigaRossa.Size = New System.Drawing.Size(448, 1)
        Me.lblRigaRossa.TabIndex = 7
        '
        'FdDecimalSearchControl
        '
        Me.Controls.Add(Me.lblRigaRossa)
        Me.Controls.Add(Me.txtScattered)
        Me.Controls.Add(Me.lblScattered)
        Me.Controls.Add(Me.txtFrom)
        Me.Controls.Add(Me.txtTo)
        Me.Controls.Add(Me.lblTo)
        Me.Controls.Add(Me.lblFrom)
        Me.Name = "FdDecimalSearchControl"
        Me.Size = New System.Drawing.Size(448, 24)
        Me.Controls.SetChildIndex(Me.lblFrom, 0)
        Me.Controls.SetChildIndex(Me.lblTo, 0)
        Me.Controls.SetChildIndex(Me.txtTo, 0)
        Me.Controls.SetChildIndex(Me.txtFrom, 0)
        Me.Controls.SetChildIndex(Me.lblScattered, 0)
        Me.Controls.SetChildIndex(Me.txtScattered, 0)
        Me.Controls.SetChildIndex(Me.lblRigaRossa, 0)
        Me.ResumeLayout(False)

    End Sub

End Class
