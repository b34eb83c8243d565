Namespace UI
Partial Class FdDataModalForm
    Inherits Global.Vellelio.UI.FdModalForm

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

    Public WithEvents btnOK As Vellelio.UI.FdButton
    Public WithEvents btnChiudi As Vellelio.UI.FdButton

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.btnOK = New Vellelio.UI.FdButton()
        Me.btnChiudi = New Vellelio.UI.FdButton()
        Me.SuspendLayout()
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnOK.Location = New System.Drawing.Point(470, 418)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.TabIndex = 2
        Me.btnOK.Text = "OK"
        '
        'btnChiudi
        '
        Me.btnChiudi.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnChiudi.CausesValidation = False
        Me.btnChiudi.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnChiudi.Location = New System.Drawing.Point(554, 418)
        Me.btnChiudi.Name = "btnChiudi"
        Me.btnChiudi.TabIndex = 3
        Me.btnChiudi.Text = "Annulla"
        '
        'FdDataModalForm
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.btnChiudi
        Me.ClientSize = New System.Drawing.Size(634, 448)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnChiudi)
        Me.FdConvertBindingDBNull = True
        Me.FdHandlingBindidingParseFormatOnLoad = Vellelio.UI.FdFormBase.FdHandlingBindingOnLoadActions.DataColumnAllowDBNull
        Me.Name = "FdRowForm"
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
