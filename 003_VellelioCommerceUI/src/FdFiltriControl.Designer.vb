<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FdFiltriControl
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
    Friend WithEvents btnSelezionaNessuno As Vellelio.UI.FdButtonExt
    Friend WithEvents btnSelezionaTutti As Vellelio.UI.FdButtonExt
    Friend WithEvents lblTitolo As Vellelio.UI.FdLabelExt
    Public WithEvents lsvElenco As Vellelio.UI.FdListView
    Friend WithEvents btnCancella As Vellelio.UI.FdButtonExt

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'E' possibile modificarla in Progettazione Windows Form.
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblTitolo = New Vellelio.UI.FdLabelExt()
        Me.lsvElenco = New Vellelio.UI.FdListView()
        Me.btnSelezionaNessuno = New Vellelio.UI.FdButtonExt()
        Me.btnSelezionaTutti = New Vellelio.UI.FdButtonExt()
        Me.btnCancella = New Vellelio.UI.FdButtonExt()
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
        Me.lsvElenco.CheckBoxes = True
        Me.lsvElenco.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lsvElenco.Location = New System.Drawing.Point(0, 16)
        Me.lsvElenco.MultiSelect = False
        Me.lsvElenco.Name = "lsvElenco"
        Me.lsvElenco.Size = New System.Drawing.Size(320, 128)
        Me.lsvElenco.TabIndex = 1
        Me.lsvElenco.View = System.Windows.Forms.View.Details
        '
        'btnSelezionaNessuno
        '
        Me.btnSelezionaNessuno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSelezionaNessuno.FdButtonType = Vellelio.UI.Enums.ButtonType.Normale
        Me.btnSelezionaNessuno.FdIterationAcceleration = New Decimal(New Integer() {0, 0, 0, 0})
        Me.btnSelezionaNessuno.FdTranslate = True
        Me.btnSelezionaNessuno.FlatStyle = System.Windows.Forms.FlatStyle.[System]
        Me.btnSelezionaNessuno.Location = New System.Drawing.Point(120, 144)
        Me.btnSelezionaNessuno.Name = "btnSelezionaNessuno"
        Me.btnSelezionaNessuno.Size = New System.Drawing.Size(120, 21)
        Me.btnSelezionaNessuno.TabIndex = 3
        Me.btnSelezionaNessuno.Text = "Nessuno"
        '
        'btnSelezionaTutti
        '
        Me.btnSelezionaTutti.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnSelezionaTutti.FdButtonType = Vellelio.UI.Enums.ButtonType.Normale
        Me.btnSelezionaTutti.FdIterationAcceleration = New Decimal(New Integer() {0, 0, 0, 0})
        Me.btnSelezionaTutti.FdTranslate = True
        Me.btnSelezionaTutti.FlatStyle = System.Windows.Forms.FlatStyle.[System]
        Me.btnSelezionaTutti.Location = New System.Drawing.Point(0, 144)
        Me.btnSelezionaTutti.Name = "btnSelezionaTutti"
        Me.btnSelezionaTutti.Size = New System.Drawing.Size(120, 21)
        Me.btnSelezionaTutti.TabIndex = 2
        Me.btnSelezionaTutti.Text = "Tutti"
        '
        'btnCancella
        '
        Me.btnCancella.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancella.FdButtonType = Vellelio.UI.Enums.ButtonType.Normale
        Me.btnCancella.FdIterationAcceleration = New Decimal(New Integer() {0, 0, 0, 0})
        Me.btnCancella.FdTranslate = True
        Me.btnCancella.FlatStyle = System.Windows.Forms.FlatStyle.[System]
        Me.btnCancella.Location = New System.Drawing.Point(240, 144)
        Me.btnCancella.Name = "btnCancella"
        Me.btnCancella.Size = New System.Drawing.Size(80, 21)
        Me.btnCancella.TabIndex = 4
        Me.btnCancella.Text = "Cancella"
        Me.btnCancella.Visible = False
        '
        'FdFiltriControl
        '
        Me.Controls.Add(Me.btnCancella)
        Me.Controls.Add(Me.lblTitolo)
        Me.Controls.Add(Me.lsvElenco)
        Me.Controls.Add(Me.btnSelezionaTutti)
        Me.Controls.Add(Me.btnSelezionaNessuno)
        Me.Name = "FdFiltriControl"
        Me.Size = New System.Drawing.Size(320, 164)
        Me.ResumeLayout(False)

    End Sub
End Class
