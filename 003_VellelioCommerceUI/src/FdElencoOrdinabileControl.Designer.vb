<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FdElencoOrdinabileControl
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
    Friend WithEvents lblTitolo As Vellelio.UI.FdLabelExt
    Public WithEvents lsvElenco As Vellelio.UI.FdListView
    Public WithEvents btnGiu As Vellelio.UI.FdButtonExt
    Public WithEvents btnSu As Vellelio.UI.FdButtonExt

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblTitolo = New Vellelio.UI.FdLabelExt
        Me.lsvElenco = New Vellelio.UI.FdListView
        Me.btnGiu = New Vellelio.UI.FdButtonExt
        Me.btnSu = New Vellelio.UI.FdButtonExt
        Me.SuspendLayout()
        '
        'lblTitolo
        '
        Me.lblTitolo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTitolo.FdTranslate = True
        Me.lblTitolo.Location = New System.Drawing.Point(0, 0)
        Me.lblTitolo.Name = "lblTitolo"
        Me.lblTitolo.Size = New System.Drawing.Size(320, 15)
        Me.lblTitolo.TabIndex = 0
        Me.lblTitolo.Text = "Tipo Filtro"
        Me.lblTitolo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lsvElenco
        '
        Me.lsvElenco.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lsvElenco.FullRowSelect = True
        Me.lsvElenco.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lsvElenco.HideSelection = False
        Me.lsvElenco.Location = New System.Drawing.Point(0, 16)
        Me.lsvElenco.MultiSelect = False
        Me.lsvElenco.Name = "lsvElenco"
        Me.lsvElenco.Size = New System.Drawing.Size(320, 128)
        Me.lsvElenco.TabIndex = 1
        Me.lsvElenco.View = System.Windows.Forms.View.Details
        '
        'btnGiu
        '
        Me.btnGiu.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnGiu.FdButtonType = Vellelio.UI.Enums.ButtonType.Normale
        Me.btnGiu.FdIterationAcceleration = New Decimal(New Integer() {0, 0, 0, 0})
        Me.btnGiu.FdTranslate = True
        Me.btnGiu.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnGiu.Font = New System.Drawing.Font("Wingdings 3", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.btnGiu.Location = New System.Drawing.Point(168, 144)
        Me.btnGiu.Name = "btnGiu"
        Me.btnGiu.Size = New System.Drawing.Size(152, 21)
        Me.btnGiu.TabIndex = 3
        Me.btnGiu.Text = "q"
        '
        'btnSu
        '
        Me.btnSu.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnSu.FdButtonType = Vellelio.UI.Enums.ButtonType.Normale
        Me.btnSu.FdIterationAcceleration = New Decimal(New Integer() {0, 0, 0, 0})
        Me.btnSu.FdTranslate = True
        Me.btnSu.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnSu.Font = New System.Drawing.Font("Wingdings 3", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.btnSu.Location = New System.Drawing.Point(0, 144)
        Me.btnSu.Name = "btnSu"
        Me.btnSu.Size = New System.Drawing.Size(156, 21)
        Me.btnSu.TabIndex = 2
        Me.btnSu.Text = "p"
        '
        'FdElencoOrdinabileControl
        '
        Me.Controls.Add(Me.lblTitolo)
        Me.Controls.Add(Me.lsvElenco)
        Me.Controls.Add(Me.btnSu)
        Me.Controls.Add(Me.btnGiu)
        Me.Name = "FdElencoOrdinabileControl"
        Me.Size = New System.Drawing.Size(320, 164)
        Me.ResumeLayout(False)

End Sub

End Class
