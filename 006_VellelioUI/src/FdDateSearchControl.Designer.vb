<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FdDateSearchControl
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

    Friend WithEvents lblTo As FdLabelExt
    Friend WithEvents lblFrom As FdLabelExt
    Friend WithEvents rdbEsclusoNull As FdRadioButtonExt
    Friend WithEvents rdbInclusoNull As FdRadioButtonExt
    Friend WithEvents txtFrom As FdDateBoxExt
    Friend WithEvents txtTo As FdDateBoxExt
    Public WithEvents lblRigaRossa As System.Windows.Forms.Label

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.txtFrom = New Vellelio.UI.FdDateBoxExt
        Me.txtTo = New Vellelio.UI.FdDateBoxExt
        Me.lblTo = New Vellelio.UI.FdLabelExt
        Me.lblFrom = New Vellelio.UI.FdLabelExt
        Me.rdbEsclusoNull = New Vellelio.UI.FdRadioButtonExt
        Me.rdbInclusoNull = New Vellelio.UI.FdRadioButtonExt
        Me.lblRigaRossa = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'txtFrom
        '
        Me.txtFrom.FdDescrizione = ""
        Me.txtFrom.FdMaxLengthManualSet = False
        Me.txtFrom.FdValue = New Date(CType(0, Long))
        Me.txtFrom.Location = New System.Drawing.Point(240, 0)
        Me.txtFrom.Name = "txtFrom"
        Me.txtFrom.Size = New System.Drawing.Size(32, 20)
        Me.txtFrom.TabIndex = 1
        Me.txtFrom.Text = ""
        '
        'txtTo
        '
        Me.txtTo.FdDescrizione = ""
        Me.txtTo.FdMaxLengthManualSet = False
        Me.txtTo.FdValue = New Date(CType(0, Long))
        Me.txtTo.Location = New System.Drawing.Point(296, 0)
        Me.txtTo.Name = "txtTo"
        Me.txtTo.Size = New System.Drawing.Size(32, 20)
        Me.txtTo.TabIndex = 1
        Me.txtTo.Text = ""
        '
        'lblTo
        '
        Me.lblTo.FdTranslate = True
        Me.lblTo.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.lblTo.Location = New System.Drawing.Point(276, 4)
        Me.lblTo.Name = "lblTo"
        Me.lblTo.Size = New System.Drawing.Size(16, 16)
        Me.lblTo.TabIndex = 5
        Me.lblTo.Text = "al"
        Me.lblTo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblFrom
        '
        Me.lblFrom.FdTranslate = True
        Me.lblFrom.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.lblFrom.Location = New System.Drawing.Point(204, 4)
        Me.lblFrom.Name = "lblFrom"
        Me.lblFrom.Size = New System.Drawing.Size(48, 16)
        Me.lblFrom.TabIndex = 4
        Me.lblFrom.Text = "Dal"
        Me.lblFrom.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'rdbEsclusoNull
        '
        Me.rdbEsclusoNull.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rdbEsclusoNull.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.rdbEsclusoNull.FdTranslate = True
        Me.rdbEsclusoNull.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rdbEsclusoNull.Location = New System.Drawing.Point(432, 4)
        Me.rdbEsclusoNull.Name = "rdbEsclusoNull"
        Me.rdbEsclusoNull.Size = New System.Drawing.Size(88, 16)
        Me.rdbEsclusoNull.TabIndex = 6
        Me.rdbEsclusoNull.Text = "Escluso NULL"
        '
        'rdbInclusoNull
        '
        Me.rdbInclusoNull.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rdbInclusoNull.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.rdbInclusoNull.FdTranslate = True
        Me.rdbInclusoNull.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rdbInclusoNull.Location = New System.Drawing.Point(336, 4)
        Me.rdbInclusoNull.Name = "rdbInclusoNull"
        Me.rdbInclusoNull.Size = New System.Drawing.Size(88, 16)
        Me.rdbInclusoNull.TabIndex = 7
        Me.rdbInclusoNull.Text = "Incluso NULL"
        '
        'lblRigaRossa
        '
        Me.lblRigaRossa.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblRigaRossa.BackColor = System.Drawing.Color.Red
        Me.lblRigaRossa.Location = New System.Drawing.Point(0, 22)
        Me.lblRigaRossa.Name = "lblRigaRossa"
        Me.lblRigaRossa.Size = New System.Drawing.Size(528, 1)
        Me.lblRigaRossa.TabIndex = 8
        '
        'FdDateSearchControl
        '
        Me.Controls.Add(Me.lblRigaRossa)
        Me.Controls.Add(Me.rdbInclusoNull)
        Me.Controls.Add(Me.rdbEsclusoNull)
        Me.Controls.Add(Me.txtFrom)
        Me.Controls.Add(Me.lblTo)
        Me.Controls.Add(Me.lblFrom)
        Me.Controls.Add(Me.txtTo)
        Me.Name = "FdDateSearchControl"
        Me.Size = New System.Drawing.Size(528, 24)
        Me.Controls.SetChildIndex(Me.txtTo, 0)
        Me.Controls.SetChildIndex(Me.lblFrom, 0)
        Me.Controls.SetChildIndex(Me.lblTo, 0)
        Me.Controls.SetChildIndex(Me.txtFrom, 0)
        Me.Controls.SetChildIndex(Me.rdbEsclusoNull, 0)
        Me.Controls.SetChildIndex(Me.rdbInclusoNull, 0)
        Me.Controls.SetChildIndex(Me.lblRigaRossa, 0)
        Me.ResumeLayout(False)

    End Sub


End Class
