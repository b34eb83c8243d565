Partial Class StampeParametrizzateTestataDettaglioControl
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

    Public WithEvents cntSpoolImmediatoControl As Vellelio.Spool.SpoolImmediatoControl
    Public WithEvents cntSpoolPrintControl As Vellelio.Spool.SpoolPrintControl
    Friend WithEvents lblPrefisso As Vellelio.UI.FdLabelExt
    Public WithEvents cntSpoolDataOraControl As Vellelio.Spool.SpoolDataOraControl
    Public WithEvents chkStampaDitta As Vellelio.UI.FdCheckBoxExt
    Public WithEvents txtPrefisso As Vellelio.UI.FdTextBoxExt
    Public WithEvents chkUnReportPerOgniTestata As Vellelio.UI.FdCheckBoxExt
    Public WithEvents chkStampaTotaleGenerale As Vellelio.UI.FdCheckBoxExt
    Public WithEvents chkStampaTotaleGeneraleInPaginaAParte As Vellelio.UI.FdCheckBoxExt
    Public WithEvents chkStampaTotaleARotturaDiTestata As Vellelio.UI.FdCheckBoxExt
    Public WithEvents chkSaltoPaginaARotturaDiTestata As Vellelio.UI.FdCheckBoxExt
    Public WithEvents chkResetNumeroPaginaARotturaDiTestata As Vellelio.UI.FdCheckBoxExt
    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla con l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.cntSpoolPrintControl = New Vellelio.Spool.SpoolPrintControl
        Me.cntSpoolDataOraControl = New Vellelio.Spool.SpoolDataOraControl
        Me.chkStampaDitta = New Vellelio.UI.FdCheckBoxExt
        Me.txtPrefisso = New Vellelio.UI.FdTextBoxExt
        Me.lblPrefisso = New Vellelio.UI.FdLabelExt
        Me.chkUnReportPerOgniTestata = New Vellelio.UI.FdCheckBoxExt
        Me.chkStampaTotaleGeneraleInPaginaAParte = New Vellelio.UI.FdCheckBoxExt
        Me.chkStampaTotaleGenerale = New Vellelio.UI.FdCheckBoxExt
        Me.chkStampaTotaleARotturaDiTestata = New Vellelio.UI.FdCheckBoxExt
        Me.chkSaltoPaginaARotturaDiTestata = New Vellelio.UI.FdCheckBoxExt
        Me.cntSpoolImmediatoControl = New Vellelio.Spool.SpoolImmediatoControl
        Me.chkResetNumeroPaginaARotturaDiTestata = New Vellelio.UI.FdCheckBoxExt
        Me.SuspendLayout()
        '
        'cntSpoolPrintControl
        '
        Me.cntSpoolPrintControl.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cntSpoolPrintControl.FdPrinterToSetDefaultCategoria = ""
        Me.cntSpoolPrintControl.FdPrinterToSetDefaultDatabase = Nothing
        Me.cntSpoolPrintControl.FdPrinterToSetDefaultDeposito = -1
        Me.cntSpoolPrintControl.FdPrinterToSetDefaultParametro = ""
        Me.cntSpoolPrintControl.FdPrinterToSetDefaultPostazione = ""
        Me.cntSpoolPrintControl.FdPrinterToSetDefaultTableParametriName = ""
        Me.cntSpoolPrintControl.Location = New System.Drawing.Point(4, 140)
        Me.cntSpoolPrintControl.Name = "cntSpoolPrintControl"
        Me.cntSpoolPrintControl.Size = New System.Drawing.Size(420, 22)
        Me.cntSpoolPrintControl.TabIndex = 10
        '
        'cntSpoolDataOraControl
        '
        Me.cntSpoolDataOraControl.FdDataObbligatoria = False
        Me.cntSpoolDataOraControl.FdOraObbligatoria = False
        Me.cntSpoolDataOraControl.Location = New System.Drawing.Point(236, 64)
        Me.cntSpoolDataOraControl.Name = "cntSpoolDataOraControl"
        Me.cntSpoolDataOraControl.Size = New System.Drawing.Size(192, 46)
        Me.cntSpoolDataOraControl.TabIndex = 8
        '
        'chkStampaDitta
        '
        Me.chkStampaDitta.FdTranslate = True
        Me.chkStampaDitta.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkStampaDitta.Location = New System.Drawing.Point(236, 116)
        Me.chkStampaDitta.Name = "chkStampaDitta"
        Me.chkStampaDitta.Size = New System.Drawing.Size(192, 20)
        Me.chkStampaDitta.TabIndex = 9
        Me.chkStampaDitta.Text = "Stampa ditta in fondo alla pagina"
        '
        'txtPrefisso
        '
        Me.txtPrefisso.FdModified = False
        Me.txtPrefisso.Location = New System.Drawing.Point(232, 40)
        Me.txtPrefisso.Name = "txtPrefisso"
        Me.txtPrefisso.Size = New System.Drawing.Size(192, 20)
        Me.txtPrefisso.TabIndex = 7
        Me.txtPrefisso.Text = ""
        '
        'lblPrefisso
        '
        Me.lblPrefisso.FdTranslate = True
        Me.lblPrefisso.Location = New System.Drawing.Point(232, 24)
        Me.lblPrefisso.Name = "lblPrefisso"
        Me.lblPrefisso.Size = New System.Drawing.Size(200, 16)
        Me.lblPrefisso.TabIndex = 6
        Me.lblPrefisso.Text = "Prefisso da assegnare ai files generati"
        Me.lblPrefisso.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkUnReportPerOgniTestata
        '
        Me.chkUnReportPerOgniTestata.FdTranslate = True
        Me.chkUnReportPerOgniTestata.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkUnReportPerOgniTestata.Location = New System.Drawing.Point(236, 4)
        Me.chkUnReportPerOgniTestata.Name = "chkUnReportPerOgniTestata"
        Me.chkUnReportPerOgniTestata.Size = New System.Drawing.Size(144, 20)
        Me.chkUnReportPerOgniTestata.TabIndex = 5
        Me.chkUnReportPerOgniTestata.Text = "Un report per ogni testata"
        '
        'chkStampaTotaleGeneraleInPaginaAParte
        '
        Me.chkStampaTotaleGeneraleInPaginaAParte.FdTranslate = True
        Me.chkStampaTotaleGeneraleInPaginaAParte.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkStampaTotaleGeneraleInPaginaAParte.Location = New System.Drawing.Point(4, 52)
        Me.chkStampaTotaleGeneraleInPaginaAParte.Name = "chkStampaTotaleGeneraleInPaginaAParte"
        Me.chkStampaTotaleGeneraleInPaginaAParte.Size = New System.Drawing.Size(180, 20)
        Me.chkStampaTotaleGeneraleInPaginaAParte.TabIndex = 2
        Me.chkStampaTotaleGeneraleInPaginaAParte.Text = "Totale generale in pagina a parte"
        '
        'chkStampaTotaleGenerale
        '
        Me.chkStampaTotaleGenerale.FdTranslate = True
        Me.chkStampaTotaleGenerale.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkStampaTotaleGenerale.Location = New System.Drawing.Point(4, 28)
        Me.chkStampaTotaleGenerale.Name = "chkStampaTotaleGenerale"
        Me.chkStampaTotaleGenerale.Size = New System.Drawing.Size(148, 20)
        Me.chkStampaTotaleGenerale.TabIndex = 1
        Me.chkStampaTotaleGenerale.Text = "Stampa il totale generale"
        '
        'chkStampaTotaleARotturaDiTestata
        '
        Me.chkStampaTotaleARotturaDiTestata.FdTranslate = True
        Me.chkStampaTotaleARotturaDiTestata.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkStampaTotaleARotturaDiTestata.Location = New System.Drawing.Point(4, 4)
        Me.chkStampaTotaleARotturaDiTestata.Name = "chkStampaTotaleARotturaDiTestata"
        Me.chkStampaTotaleARotturaDiTestata.Size = New System.Drawing.Size(144, 20)
        Me.chkStampaTotaleARotturaDiTestata.TabIndex = 0
        Me.chkStampaTotaleARotturaDiTestata.Text = "Totale a rottura di testata"
        '
        'chkSaltoPaginaARotturaDiTestata
        '
        Me.chkSaltoPaginaARotturaDiTestata.FdTranslate = True
        Me.chkSaltoPaginaARotturaDiTestata.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkSaltoPaginaARotturaDiTestata.Location = New System.Drawing.Point(4, 92)
        Me.chkSaltoPaginaARotturaDiTestata.Name = "chkSaltoPaginaARotturaDiTestata"
        Me.chkSaltoPaginaARotturaDiTestata.Size = New System.Drawing.Size(228, 20)
        Me.chkSaltoPaginaARotturaDiTestata.TabIndex = 3
        Me.chkSaltoPaginaARotturaDiTestata.Text = "Salto pagina a rottura di testata"
        '
        'cntSpoolImmediatoControl
        '
        Me.cntSpoolImmediatoControl.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cntSpoolImmediatoControl.FdBorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cntSpoolImmediatoControl.FdDescription = "Azione Immediata"
        Me.cntSpoolImmediatoControl.FdPrintDescription = "&Stampa"
        Me.cntSpoolImmediatoControl.FdSaveFileDescription = "Archivia su Sharepoint"
        Me.cntSpoolImmediatoControl.FdTipoSalvaSuFileVisualized = Vellelio.Spool.GestioneSpoolImmediato.TipoSalvaSuFileEnum.Sharepoint
        Me.cntSpoolImmediatoControl.FdVisualizeDescription = "&Visualizza"
        Me.cntSpoolImmediatoControl.FdVisualizeHeader = False
        Me.cntSpoolImmediatoControl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cntSpoolImmediatoControl.Location = New System.Drawing.Point(4, 164)
        Me.cntSpoolImmediatoControl.Name = "cntSpoolImmediatoControl"
        Me.cntSpoolImmediatoControl.Size = New System.Drawing.Size(420, 31)
        Me.cntSpoolImmediatoControl.TabIndex = 11
        '
        'chkResetNumeroPaginaARotturaDiTestata
        '
        Me.chkResetNumeroPaginaARotturaDiTestata.FdTranslate = True
        Me.chkResetNumeroPaginaARotturaDiTestata.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkResetNumeroPaginaARotturaDiTestata.Location = New System.Drawing.Point(4, 116)
        Me.chkResetNumeroPaginaARotturaDiTestata.Name = "chkResetNumeroPaginaARotturaDiTestata"
        Me.chkResetNumeroPaginaARotturaDiTestata.Size = New System.Drawing.Size(228, 20)
        Me.chkResetNumeroPaginaARotturaDiTestata.TabIndex = 4
        Me.chkResetNumeroPaginaARotturaDiTestata.Text = "Reset del numero pagina a rottura di testata"
        '
        'StampeParametrizzateTestataDettaglioControl
        '
        Me.Controls.Add(Me.chkResetNumeroPaginaARotturaDiTestata)
        Me.Controls.Add(Me.cntSpoolPrintControl)
        Me.Controls.Add(Me.cntSpoolDataOraControl)
        Me.Controls.Add(Me.chkStampaDitta)
        Me.Controls.Add(Me.txtPrefisso)
        Me.Controls.Add(Me.lblPrefisso)
        Me.Controls.Add(Me.chkUnReportPerOgniTestata)
        Me.Controls.Add(Me.chkStampaTotaleGeneraleInPaginaAParte)
        Me.Controls.Add(Me.chkStampaTotaleGenerale)
        Me.Controls.Add(Me.chkStampaTotaleARotturaDiTestata)
        Me.Controls.Add(Me.chkSaltoPaginaARotturaDiTestata)
        Me.Controls.Add(Me.cntSpoolImmediatoControl)
        Me.Name = "StampeParametrizzateTestataDettaglioControl"
        Me.Size = New System.Drawing.Size(428, 200)
        Me.ResumeLayout(False)

    End Sub

End Class
