<System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Usage", "CA1001:TypesThatOwnDisposableFieldsShouldBeDisposable")> _
Partial Class FdSceltaInsiemiControl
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

    Friend WithEvents lsvElenco As Vellelio.UI.FdListView
    Friend WithEvents cntGroups As Vellelio.UI.FdTreeEditorControl
    Friend WithEvents lstInsiemi As System.Windows.Forms.ListBox
    Friend WithEvents btnSelezionaNessuno As Vellelio.UI.FdButtonExt
    Friend WithEvents btnRimuovi As Vellelio.UI.FdButtonExt
    Friend WithEvents btnSelezionaTutti As Vellelio.UI.FdButtonExt
    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    Friend WithEvents btnReset As Vellelio.UI.FdButtonExt
    Friend WithEvents btnAggiungi As Vellelio.UI.FdButtonExt

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lsvElenco = New Vellelio.UI.FdListView
        Me.btnRimuovi = New Vellelio.UI.FdButtonExt
        Me.btnSelezionaNessuno = New Vellelio.UI.FdButtonExt
        Me.btnSelezionaTutti = New Vellelio.UI.FdButtonExt
        Me.lstInsiemi = New System.Windows.Forms.ListBox
        Me.cntGroups = New Vellelio.UI.FdTreeEditorControl
        Me.btnReset = New Vellelio.UI.FdButtonExt
        Me.btnAggiungi = New Vellelio.UI.FdButtonExt
        Me.SuspendLayout()
        '
        'lsvElenco
        '
        Me.lsvElenco.CheckBoxes = True
        Me.lsvElenco.FullRowSelect = True
        Me.lsvElenco.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lsvElenco.Location = New System.Drawing.Point(0, 372)
        Me.lsvElenco.Name = "lsvElenco"
        Me.lsvElenco.Size = New System.Drawing.Size(320, 236)
        Me.lsvElenco.TabIndex = 4
        Me.lsvElenco.View = System.Windows.Forms.View.Details
        '
        'btnRimuovi
        '
        Me.btnRimuovi.Enabled = False
        Me.btnRimuovi.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnRimuovi.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnRimuovi.Location = New System.Drawing.Point(160, 270)
        Me.btnRimuovi.Name = "btnRimuovi"
        Me.btnRimuovi.Size = New System.Drawing.Size(160, 21)
        Me.btnRimuovi.TabIndex = 2
        Me.btnRimuovi.Text = "Rimuovi"
        '
        'btnSelezionaNessuno
        '
        Me.btnSelezionaNessuno.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnSelezionaNessuno.Location = New System.Drawing.Point(108, 608)
        Me.btnSelezionaNessuno.Name = "btnSelezionaNessuno"
        Me.btnSelezionaNessuno.Size = New System.Drawing.Size(108, 21)
        Me.btnSelezionaNessuno.TabIndex = 6
        Me.btnSelezionaNessuno.Text = "Nessuno"
        '
        'btnSelezionaTutti
        '
        Me.btnSelezionaTutti.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnSelezionaTutti.Location = New System.Drawing.Point(0, 608)
        Me.btnSelezionaTutti.Name = "btnSelezionaTutti"
        Me.btnSelezionaTutti.Size = New System.Drawing.Size(108, 21)
        Me.btnSelezionaTutti.TabIndex = 5
        Me.btnSelezionaTutti.Text = "Tutti"
        '
        'lstInsiemi
        '
        Me.lstInsiemi.Location = New System.Drawing.Point(0, 290)
        Me.lstInsiemi.Name = "lstInsiemi"
        Me.lstInsiemi.Size = New System.Drawing.Size(320, 82)
        Me.lstInsiemi.Sorted = True
        Me.lstInsiemi.TabIndex = 3
        '
        'cntGroups
        '
        Me.cntGroups.FdAllowDelete = False
        Me.cntGroups.FdAllowDrop = False
        Me.cntGroups.FdAllowMove = False
        Me.cntGroups.FdAllowNew = False
        Me.cntGroups.FdAllowSave = False
        Me.cntGroups.FdAllowVisualizationModeChange = False
        Me.cntGroups.FdDoubleClickFilter = CType(0, Vellelio.UI.FdTreeEditorControl.DoubleClickFilter)
        Me.cntGroups.FdLastUsedID = -1
        Me.cntGroups.FdRootNodeID = 0
        Me.cntGroups.FdSelectedRowContents = CType(0, Vellelio.UI.FdTreeEditorControl.SelectedRowContents)
        Me.cntGroups.FdShowDetails = False
        Me.cntGroups.FdTreeviewLabel = ""
        Me.cntGroups.FdTreeviewWidth = 150
        Me.cntGroups.FdUserSaveFunction = Nothing
        Me.cntGroups.Location = New System.Drawing.Point(0, 0)
        Me.cntGroups.Name = "cntGroups"
        Me.cntGroups.Size = New System.Drawing.Size(320, 270)
        Me.cntGroups.TabIndex = 0
        '
        'btnReset
        '
        Me.btnReset.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnReset.Location = New System.Drawing.Point(216, 608)
        Me.btnReset.Name = "btnReset"
        Me.btnReset.Size = New System.Drawing.Size(104, 21)
        Me.btnReset.TabIndex = 7
        Me.btnReset.Text = "Cancella"
        '
        'btnAggiungi
        '
        Me.btnAggiungi.Enabled = False
        Me.btnAggiungi.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnAggiungi.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAggiungi.Location = New System.Drawing.Point(0, 270)
        Me.btnAggiungi.Name = "btnAggiungi"
        Me.btnAggiungi.Size = New System.Drawing.Size(160, 21)
        Me.btnAggiungi.TabIndex = 1
        Me.btnAggiungi.Text = "Aggiungi"
        '
        'FdSceltaInsiemiControl
        '
        Me.Controls.Add(Me.btnAggiungi)
        Me.Controls.Add(Me.btnReset)
        Me.Controls.Add(Me.lsvElenco)
        Me.Controls.Add(Me.btnRimuovi)
        Me.Controls.Add(Me.btnSelezionaNessuno)
        Me.Controls.Add(Me.btnSelezionaTutti)
        Me.Controls.Add(Me.lstInsiemi)
        Me.Controls.Add(Me.cntGroups)
        Me.Name = "FdSceltaInsiemiControl"
        Me.Size = New System.Drawing.Size(320, 630)
        Me.ResumeLayout(False)

    End Sub

End Class
