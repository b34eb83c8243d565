<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FdFullTextSearchControl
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

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.
    'Non modificarla nell'editor del codice.
    Friend WithEvents pnlAllWords As System.Windows.Forms.Panel
    Friend WithEvents lblAllWords As Vellelio.UI.FdLabelExt
    Friend WithEvents txtAllWords As System.Windows.Forms.TextBox
    Friend WithEvents chkAllWords As System.Windows.Forms.CheckBox
    Friend WithEvents lblFindResultsThat As Vellelio.UI.FdLabelExt
    Friend WithEvents chkPhrase As System.Windows.Forms.CheckBox
    Friend WithEvents chkOneWord As System.Windows.Forms.CheckBox
    Friend WithEvents chkNotPhrase As System.Windows.Forms.CheckBox
    Friend WithEvents chkNotWord As System.Windows.Forms.CheckBox
    Friend WithEvents pnlNotWord As System.Windows.Forms.Panel
    Friend WithEvents cmbNotWord As System.Windows.Forms.ComboBox
    Friend WithEvents lblNotWord As Vellelio.UI.FdLabelExt
    Friend WithEvents txtNotWord As System.Windows.Forms.TextBox
    Friend WithEvents pnlOneWord As System.Windows.Forms.Panel
    Friend WithEvents lblOneWord As Vellelio.UI.FdLabelExt
    Friend WithEvents cmbOneWord As System.Windows.Forms.ComboBox
    Friend WithEvents txtOneWord As System.Windows.Forms.TextBox
    Friend WithEvents pnlPhrase As System.Windows.Forms.Panel
    Friend WithEvents cmbPhrase As System.Windows.Forms.ComboBox
    Friend WithEvents txtPhrase As System.Windows.Forms.TextBox
    Friend WithEvents lblPhrase As Vellelio.UI.FdLabelExt
    Friend WithEvents pnlNotPhrase As System.Windows.Forms.Panel
    Friend WithEvents txtNotPhrase As System.Windows.Forms.TextBox
    Friend WithEvents cmbNotPhrase As System.Windows.Forms.ComboBox
    Friend WithEvents lblNotPhrase As Vellelio.UI.FdLabelExt

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.pnlAllWords = New System.Windows.Forms.Panel
        Me.lblAllWords = New Vellelio.UI.FdLabelExt
        Me.txtAllWords = New System.Windows.Forms.TextBox
        Me.chkAllWords = New System.Windows.Forms.CheckBox
        Me.lblFindResultsThat = New Vellelio.UI.FdLabelExt
        Me.chkPhrase = New System.Windows.Forms.CheckBox
        Me.chkOneWord = New System.Windows.Forms.CheckBox
        Me.chkNotPhrase = New System.Windows.Forms.CheckBox
        Me.chkNotWord = New System.Windows.Forms.CheckBox
        Me.pnlNotWord = New System.Windows.Forms.Panel
        Me.txtNotWord = New System.Windows.Forms.TextBox
        Me.cmbNotWord = New System.Windows.Forms.ComboBox
        Me.lblNotWord = New Vellelio.UI.FdLabelExt
        Me.pnlOneWord = New System.Windows.Forms.Panel
        Me.lblOneWord = New Vellelio.UI.FdLabelExt
        Me.cmbOneWord = New System.Windows.Forms.ComboBox
        Me.txtOneWord = New System.Windows.Forms.TextBox
        Me.pnlPhrase = New System.Windows.Forms.Panel
        Me.cmbPhrase = New System.Windows.Forms.ComboBox
        Me.txtPhrase = New System.Windows.Forms.TextBox
        Me.lblPhrase = New Vellelio.UI.FdLabelExt
        Me.pnlNotPhrase = New System.Windows.Forms.Panel
        Me.txtNotPhrase = New System.Windows.Forms.TextBox
        Me.cmbNotPhrase = New System.Windows.Forms.ComboBox
        Me.lblNotPhrase = New Vellelio.UI.FdLabelExt
        Me.pnlAllWords.SuspendLayout()
        Me.pnlNotWord.SuspendLayout()
        Me.pnlOneWord.SuspendLayout()
        Me.pnlPhrase.SuspendLayout()
        Me.pnlNotPhrase.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlAllWords
        '
        Me.pnlAllWords.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlAllWords.Controls.Add(Me.lblAllWords)
        Me.pnlAllWords.Controls.Add(Me.txtAllWords)
        Me.pnlAllWords.Enabled = False
        Me.pnlAllWords.Location = New System.Drawing.Point(20, 20)
        Me.pnlAllWords.Name = "pnlAllWords"
        Me.pnlAllWords.Size = New System.Drawing.Size(688, 28)
        Me.pnlAllWords.TabIndex = 6
        '
        'lblAllWords
        '
        Me.lblAllWords.Location = New System.Drawing.Point(64, 8)
        Me.lblAllWords.Name = "lblAllWords"
        Me.lblAllWords.Size = New System.Drawing.Size(236, 16)
        Me.lblAllWords.TabIndex = 0
        Me.lblAllWords.Text = "contengano tutte le seguenti parole"
        '
        'txtAllWords
        '
        Me.txtAllWords.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtAllWords.Location = New System.Drawing.Point(300, 4)
        Me.txtAllWords.Name = "txtAllWords"
        Me.txtAllWords.Size = New System.Drawing.Size(388, 20)
        Me.txtAllWords.TabIndex = 1
        Me.txtAllWords.Text = ""
        '
        'chkAllWords
        '
        Me.chkAllWords.Location = New System.Drawing.Point(0, 24)
        Me.chkAllWords.Name = "chkAllWords"
        Me.chkAllWords.Size = New System.Drawing.Size(16, 24)
        Me.chkAllWords.TabIndex = 1
        '
        'lblFindResultsThat
        '
        Me.lblFindResultsThat.Location = New System.Drawing.Point(0, 4)
        Me.lblFindResultsThat.Name = "lblFindResultsThat"
        Me.lblFindResultsThat.Size = New System.Drawing.Size(324, 16)
        Me.lblFindResultsThat.TabIndex = 0
        Me.lblFindResultsThat.Text = "Trova i risultati che soddifano i seguenti criteri selezionati:"
        '
        'chkPhrase
        '
        Me.chkPhrase.Location = New System.Drawing.Point(0, 108)
        Me.chkPhrase.Name = "chkPhrase"
        Me.chkPhrase.Size = New System.Drawing.Size(16, 24)
        Me.chkPhrase.TabIndex = 4
        '
        'chkOneWord
        '
        Me.chkOneWord.Location = New System.Drawing.Point(0, 80)
        Me.chkOneWord.Name = "chkOneWord"
        Me.chkOneWord.Size = New System.Drawing.Size(16, 24)
        Me.chkOneWord.TabIndex = 3
        '
        'chkNotPhrase
        '
        Me.chkNotPhrase.Location = New System.Drawing.Point(0, 136)
        Me.chkNotPhrase.Name = "chkNotPhrase"
        Me.chkNotPhrase.Size = New System.Drawing.Size(16, 24)
        Me.chkNotPhrase.TabIndex = 5
        '
        'chkNotWord
        '
        Me.chkNotWord.Location = New System.Drawing.Point(0, 52)
        Me.chkNotWord.Name = "chkNotWord"
        Me.chkNotWord.Size = New System.Drawing.Size(16, 24)
        Me.chkNotWord.TabIndex = 2
        '
        'pnlNotWord
        '
        Me.pnlNotWord.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlNotWord.Controls.Add(Me.txtNotWord)
        Me.pnlNotWord.Controls.Add(Me.cmbNotWord)
        Me.pnlNotWord.Controls.Add(Me.lblNotWord)
        Me.pnlNotWord.Enabled = False
        Me.pnlNotWord.Location = New System.Drawing.Point(20, 48)
        Me.pnlNotWord.Name = "pnlNotWord"
        Me.pnlNotWord.Size = New System.Drawing.Size(688, 28)
        Me.pnlNotWord.TabIndex = 7
        '
        'txtNotWord
        '
        Me.txtNotWord.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNotWord.Location = New System.Drawing.Point(300, 4)
        Me.txtNotWord.Name = "txtNotWord"
        Me.txtNotWord.Size = New System.Drawing.Size(388, 20)
        Me.txtNotWord.TabIndex = 2
        Me.txtNotWord.Text = ""
        '
        'cmbNotWord
        '
        Me.cmbNotWord.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbNotWord.Items.AddRange(New Object() {"e", "oppure"})
        Me.cmbNotWord.Location = New System.Drawing.Point(0, 4)
        Me.cmbNotWord.Name = "cmbNotWord"
        Me.cmbNotWord.Size = New System.Drawing.Size(64, 21)
        Me.cmbNotWord.TabIndex = 0
        '
        'lblNotWord
        '
        Me.lblNotWord.Location = New System.Drawing.Point(64, 8)
        Me.lblNotWord.Name = "lblNotWord"
        Me.lblNotWord.Size = New System.Drawing.Size(240, 16)
        Me.lblNotWord.TabIndex = 1
        Me.lblNotWord.Text = "non contengano nessuna delle seguenti parole"
        '
        'pnlOneWord
        '
        Me.pnlOneWord.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlOneWord.Controls.Add(Me.lblOneWord)
        Me.pnlOneWord.Controls.Add(Me.cmbOneWord)
        Me.pnlOneWord.Controls.Add(Me.txtOneWord)
        Me.pnlOneWord.Enabled = False
        Me.pnlOneWord.Location = New System.Drawing.Point(20, 76)
        Me.pnlOneWord.Name = "pnlOneWord"
        Me.pnlOneWord.Size = New System.Drawing.Size(688, 28)
        Me.pnlOneWord.TabIndex = 8
        '
        'lblOneWord
        '
        Me.lblOneWord.Location = New System.Drawing.Point(64, 8)
        Me.lblOneWord.Name = "lblOneWord"
        Me.lblOneWord.Size = New System.Drawing.Size(236, 16)
        Me.lblOneWord.TabIndex = 1
        Me.lblOneWord.Text = "contengano almeno una delle seguenti parole"
        '
        'cmbOneWord
        '
        Me.cmbOneWord.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbOneWord.Items.AddRange(New Object() {"e", "oppure"})
        Me.cmbOneWord.Location = New System.Drawing.Point(0, 4)
        Me.cmbOneWord.Name = "cmbOneWord"
        Me.cmbOneWord.Size = New System.Drawing.Size(64, 21)
        Me.cmbOneWord.TabIndex = 0
        '
        'txtOneWord
        '
        Me.txtOneWord.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtOneWord.Location = New System.Drawing.Point(300, 4)
        Me.txtOneWord.Name = "txtOneWord"
        Me.txtOneWord.Size = New System.Drawing.Size(388, 20)
        Me.txtOneWord.TabIndex = 2
        Me.txtOneWord.Text = ""
        '
        'pnlPhrase
        '
        Me.pnlPhrase.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlPhrase.Controls.Add(Me.cmbPhrase)
        Me.pnlPhrase.Controls.Add(Me.txtPhrase)
        Me.pnlPhrase.Controls.Add(Me.lblPhrase)
        Me.pnlPhrase.Enabled = False
        Me.pnlPhrase.Location = New System.Drawing.Point(20, 104)
        Me.pnlPhrase.Name = "pnlPhrase"
        Me.pnlPhrase.Size = New System.Drawing.Size(688, 28)
        Me.pnlPhrase.TabIndex = 9
        '
        'cmbPhrase
        '
        Me.cmbPhrase.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPhrase.Items.AddRange(New Object() {"e", "oppure"})
        Me.cmbPhrase.Location = New System.Drawing.Point(0, 4)
        Me.cmbPhrase.Name = "cmbPhrase"
        Me.cmbPhrase.Size = New System.Drawing.Size(64, 21)
        Me.cmbPhrase.TabIndex = 0
        '
        'txtPhrase
        '
        Me.txtPhrase.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtPhrase.Location = New System.Drawing.Point(300, 4)
        Me.txtPhrase.Name = "txtPhrase"
        Me.txtPhrase.Size = New System.Drawing.Size(388, 20)
        Me.txtPhrase.TabIndex = 2
        Me.txtPhrase.Text = ""
        '
        'lblPhrase
        '
        Me.lblPhrase.Location = New System.Drawing.Point(64, 8)
        Me.lblPhrase.Name = "lblPhrase"
        Me.lblPhrase.Size = New System.Drawing.Size(236, 16)
        Me.lblPhrase.TabIndex = 1
        Me.lblPhrase.Text = "contengano la seguente frase"
        '
        'pnlNotPhrase
        '
        Me.pnlNotPhrase.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlNotPhrase.Controls.Add(Me.txtNotPhrase)
        Me.pnlNotPhrase.Controls.Add(Me.cmbNotPhrase)
        Me.pnlNotPhrase.Controls.Add(Me.lblNotPhrase)
        Me.pnlNotPhrase.Enabled = False
        Me.pnlNotPhrase.Location = New System.Drawing.Point(20, 132)
        Me.pnlNotPhrase.Name = "pnlNotPhrase"
        Me.pnlNotPhrase.Size = New System.Drawing.Size(688, 28)
        Me.pnlNotPhrase.TabIndex = 10
        '
        'txtNotPhrase
        '
        Me.txtNotPhrase.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNotPhrase.Location = New System.Drawing.Point(300, 4)
        Me.txtNotPhrase.Name = "txtNotPhrase"
        Me.txtNotPhrase.Size = New System.Drawing.Size(388, 20)
        Me.txtNotPhrase.TabIndex = 2
        Me.txtNotPhrase.Text = ""
        '
        'cmbNotPhrase
        '
        Me.cmbNotPhrase.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbNotPhrase.Items.AddRange(New Object() {"e", "oppure"})
        Me.cmbNotPhrase.Location = New System.Drawing.Point(0, 4)
        Me.cmbNotPhrase.Name = "cmbNotPhrase"
        Me.cmbNotPhrase.Size = New System.Drawing.Size(64, 21)
        Me.cmbNotPhrase.TabIndex = 0
        '
        'lblNotPhrase
        '
        Me.lblNotPhrase.Location = New System.Drawing.Point(64, 8)
        Me.lblNotPhrase.Name = "lblNotPhrase"
        Me.lblNotPhrase.Size = New System.Drawing.Size(236, 16)
        Me.lblNotPhrase.TabIndex = 1
        Me.lblNotPhrase.Text = "non contengano la seguente frase"
        '
        'FdFullTextSearchControl
        '
        Me.Controls.Add(Me.pnlAllWords)
        Me.Controls.Add(Me.chkAllWords)
        Me.Controls.Add(Me.lblFindResultsThat)
        Me.Controls.Add(Me.chkPhrase)
        Me.Controls.Add(Me.chkOneWord)
        Me.Controls.Add(Me.chkNotPhrase)
        Me.Controls.Add(Me.chkNotWord)
        Me.Controls.Add(Me.pnlNotWord)
        Me.Controls.Add(Me.pnlOneWord)
        Me.Controls.Add(Me.pnlPhrase)
        Me.Controls.Add(Me.pnlNotPhrase)
        Me.Name = "FdFullTextSearchControl"
        Me.Size = New System.Drawing.Size(708, 164)
        Me.pnlAllWords.ResumeLayout(False)
        Me.pnlNotWord.ResumeLayout(False)
        Me.pnlOneWord.ResumeLayout(False)
        Me.pnlPhrase.ResumeLayout(False)
        Me.pnlNotPhrase.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
