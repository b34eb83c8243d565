Imports Vellelio.UI
Namespace Global.Vellelio.MDIEnv
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FdInstanceSelectorForm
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

    Friend WithEvents lsvInstances As System.Windows.Forms.ListView
    Friend WithEvents imlLargeIcons As System.Windows.Forms.ImageList
    Friend WithEvents clhWindowTitle As System.Windows.Forms.ColumnHeader
    Friend WithEvents cmnMain As System.Windows.Forms.ContextMenu
    Friend WithEvents imlSmallIcons As System.Windows.Forms.ImageList
    Friend WithEvents mniViewDetails As System.Windows.Forms.MenuItem
    Friend WithEvents mniViewList As System.Windows.Forms.MenuItem
    Friend WithEvents mniViewIcons As System.Windows.Forms.MenuItem
    Friend WithEvents btnOk As System.Windows.Forms.Button
    Friend WithEvents btnChiudi As System.Windows.Forms.Button

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FdInstanceSelectorForm))
        Me.lsvInstances = New System.Windows.Forms.ListView
        Me.clhWindowTitle = New System.Windows.Forms.ColumnHeader
        Me.cmnMain = New System.Windows.Forms.ContextMenu
        Me.mniViewDetails = New System.Windows.Forms.MenuItem
        Me.mniViewList = New System.Windows.Forms.MenuItem
        Me.mniViewIcons = New System.Windows.Forms.MenuItem
        Me.imlLargeIcons = New System.Windows.Forms.ImageList(Me.components)
        Me.imlSmallIcons = New System.Windows.Forms.ImageList(Me.components)
        Me.btnOk = New System.Windows.Forms.Button
        Me.btnChiudi = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'lsvInstances
        '
        Me.lsvInstances.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lsvInstances.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.clhWindowTitle})
        Me.lsvInstances.ContextMenu = Me.cmnMain
        Me.lsvInstances.LargeImageList = Me.imlLargeIcons
        Me.lsvInstances.Location = New System.Drawing.Point(4, 4)
        Me.lsvInstances.MultiSelect = False
        Me.lsvInstances.Name = "lsvInstances"
        Me.lsvInstances.Size = New System.Drawing.Size(672, 156)
        Me.lsvInstances.SmallImageList = Me.imlSmallIcons
        Me.lsvInstances.TabIndex = 0
        Me.lsvInstances.View = System.Windows.Forms.View.List
        '
        'clhWindowTitle
        '
        Me.clhWindowTitle.Text = "Finestra"
        Me.clhWindowTitle.Width = 610
        '
        'cmnMain
        '
        Me.cmnMain.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mniViewDetails, Me.mniViewList, Me.mniViewIcons})
        '
        'mniViewDetails
        '
        Me.mniViewDetails.Index = 0
        Me.mniViewDetails.Text = "Dettagli"
        '
        'mniViewList
        '
        Me.mniViewList.Index = 1
        Me.mniViewList.Text = "Lista"
        '
        'mniViewIcons
        '
        Me.mniViewIcons.Index = 2
        Me.mniViewIcons.Text = "Icone"
        '
        'imlLargeIcons
        '
        Me.imlLargeIcons.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.imlLargeIcons.ImageSize = New System.Drawing.Size(32, 32)
        Me.imlLargeIcons.ImageStream = CType(resources.GetObject("imlLargeIcons.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imlLargeIcons.TransparentColor = System.Drawing.Color.Transparent
        '
        'imlSmallIcons
        '
        Me.imlSmallIcons.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.imlSmallIcons.ImageSize = New System.Drawing.Size(16, 16)
        Me.imlSmallIcons.ImageStream = CType(resources.GetObject("imlSmallIcons.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imlSmallIcons.TransparentColor = System.Drawing.Color.Transparent
        '
        'btnOk
        '
        Me.btnOk.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOk.Location = New System.Drawing.Point(456, 168)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(108, 23)
        Me.btnOk.TabIndex = 1
        Me.btnOk.Text = "Nuova Finestra"
        '
        'btnChiudi
        '
        Me.btnChiudi.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnChiudi.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnChiudi.Location = New System.Drawing.Point(568, 168)
        Me.btnChiudi.Name = "btnChiudi"
        Me.btnChiudi.Size = New System.Drawing.Size(108, 23)
        Me.btnChiudi.TabIndex = 1
        Me.btnChiudi.Text = "Annulla"
        '
        'FdInstanceSelectorForm
        '
        Me.AcceptButton = Me.btnOk
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.btnChiudi
        Me.ClientSize = New System.Drawing.Size(680, 193)
        Me.Controls.Add(Me.btnOk)
        Me.Controls.Add(Me.lsvInstances)
        Me.Controls.Add(Me.btnChiudi)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FdInstanceSelectorForm"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Seleziona una finestra"
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
