Partial Class CompilazioneFaxForm
    Inherits Vellelio.UI.FdExtensionBaseForm

    Private components As System.ComponentModel.IContainer

    Friend WithEvents grpSelezioneServer As Vellelio.UI.FdGroupBoxExt
    Friend WithEvents cmbServer As System.Windows.Forms.ComboBox
    Friend WithEvents grbDestinatari As Vellelio.UI.FdGroupBoxExt
    Friend WithEvents lsvDestinatari As System.Windows.Forms.ListView
    Friend WithEvents btnCambiaForm As Vellelio.UI.FdButtonExt
    Friend WithEvents grbFax As Vellelio.UI.FdGroupBoxExt
    Friend WithEvents lblAllegato As Vellelio.UI.FdLabelExt
    Public WithEvents txtAllegato As Vellelio.UI.FdTextBoxExt
    Friend WithEvents btnCercaFile As System.Windows.Forms.Button
    Friend WithEvents chkCancellaSorgenteAllegati As Vellelio.UI.FdCheckBoxExt
    Friend WithEvents lblCopertina As Vellelio.UI.FdLabelExt
    Public WithEvents txtCopertina As Vellelio.UI.FdTextBoxExt
    Friend WithEvents lblOggetto As Vellelio.UI.FdLabelExt
    Public WithEvents txtOggetto As Vellelio.UI.FdTextBoxExt
    Friend WithEvents lblNota As Vellelio.UI.FdLabelExt
    Public WithEvents txtNota As Vellelio.UI.FdTextBoxExt
    Friend WithEvents btnInvia As Vellelio.UI.FdButtonExt
    Friend WithEvents btnChiudi As Vellelio.UI.FdButtonExt

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.grpSelezioneServer = New Vellelio.UI.FdGroupBoxExt
        Me.cmbServer = New System.Windows.Forms.ComboBox
        Me.grbDestinatari = New Vellelio.UI.FdGroupBoxExt
        Me.lsvDestinatari = New System.Windows.Forms.ListView
        Me.btnCambiaForm = New Vellelio.UI.FdButtonExt
        Me.grbFax = New Vellelio.UI.FdGroupBoxExt
        Me.lblAllegato = New Vellelio.UI.FdLabelExt
        Me.txtAllegato = New Vellelio.UI.FdTextBoxExt
        Me.btnCercaFile = New System.Windows.Forms.Button
        Me.chkCancellaSorgenteAllegati = New Vellelio.UI.FdCheckBoxExt
        Me.lblCopertina = New Vellelio.UI.FdLabelExt
        Me.txtCopertina = New Vellelio.UI.FdTextBoxExt
        Me.lblOggetto = New Vellelio.UI.FdLabelExt
        Me.txtOggetto = New Vellelio.UI.FdTextBoxExt
        Me.lblNota = New Vellelio.UI.FdLabelExt
        Me.txtNota = New Vellelio.UI.FdTextBoxExt
        Me.btnInvia = New Vellelio.UI.FdButtonExt
        Me.btnChiudi = New Vellelio.UI.FdButtonExt
        Me.grpSelezioneServer.SuspendLayout()
        Me.grbDestinatari.SuspendLayout()
        Me.grbFax.SuspendLayout()
        Me.SuspendLayout()
        '
        'grpSelezioneServer
        '
        Me.grpSelezioneServer.Controls.Add(Me.cmbServer)
        Me.grpSelezioneServer.Location = New System.Drawing.Point(8, 8)
        Me.grpSelezioneServer.Name = "grpSelezioneServer"
        Me.grpSelezioneServer.Size = New System.Drawing.Size(616, 48)
        Me.grpSelezioneServer.TabIndex = 0
        Me.grpSelezioneServer.TabStop = False
        Me.grpSelezioneServer.Text = "Server fax"
        '
        'cmbServer
        '
        Me.cmbServer.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbServer.Location = New System.Drawing.Point(8, 18)
        Me.cmbServer.Name = "cmbServer"
        Me.cmbServer.Size = New System.Drawing.Size(600, 21)
        Me.cmbServer.TabIndex = 0
        '
        'grbDestinatari
        '
        Me.grbDestinatari.Controls.Add(Me.lsvDestinatari)
        Me.grbDestinatari.Controls.Add(Me.btnCambiaForm)
        Me.grbDestinatari.Location = New System.Drawing.Point(8, 62)
        Me.grbDestinatari.Name = "grbDestinatari"
        Me.grbDestinatari.Size = New System.Drawing.Size(616, 150)
        Me.grbDestinatari.TabIndex = 1
        Me.grbDestinatari.TabStop = False
        Me.grbDestinatari.Text = "Destinatari"
        '
        'lsvDestinatari
        '
        Me.lsvDestinatari.FullRowSelect = True
        Me.lsvDestinatari.Location = New System.Drawing.Point(8, 18)
        Me.lsvDestinatari.Name = "lsvDestinatari"
        Me.lsvDestinatari.Size = New System.Drawing.Size(500, 124)
        Me.lsvDestinatari.TabIndex = 0
        Me.lsvDestinatari.View = System.Windows.Forms.View.Details
        '
        'btnCambiaForm
        '
        Me.btnCambiaForm.Location = New System.Drawing.Point(516, 18)
        Me.btnCambiaForm.Name = "btnCambiaForm"
        Me.btnCambiaForm.Size = New System.Drawing.Size(92, 23)
        Me.btnCambiaForm.TabIndex = 1
        Me.btnCambiaForm.Text = "Rubrica..."
        '
        'grbFax
        '
        Me.grbFax.Controls.Add(Me.lblAllegato)
        Me.grbFax.Controls.Add(Me.txtAllegato)
        Me.grbFax.Controls.Add(Me.btnCercaFile)
        Me.grbFax.Controls.Add(Me.chkCancellaSorgenteAllegati)
        Me.grbFax.Controls.Add(Me.lblCopertina)
        Me.grbFax.Controls.Add(Me.txtCopertina)
        Me.grbFax.Controls.Add(Me.lblOggetto)
        Me.grbFax.Controls.Add(Me.txtOggetto)
        Me.grbFax.Controls.Add(Me.lblNota)
        Me.grbFax.Controls.Add(Me.txtNota)
        Me.grbFax.Location = New System.Drawing.Point(8, 218)
        Me.grbFax.Name = "grbFax"
        Me.grbFax.Size = New System.Drawing.Size(616, 232)
        Me.grbFax.TabIndex = 2
        Me.grbFax.TabStop = False
        Me.grbFax.Text = "Fax"
        '
        'lblAllegato
        '
        Me.lblAllegato.Location = New System.Drawing.Point(8, 22)
        Me.lblAllegato.Name = "lblAllegato"
        Me.lblAllegato.Size = New System.Drawing.Size(80, 16)
        Me.lblAllegato.Text = "Documento"
        '
        'txtAllegato
        '
        Me.txtAllegato.Location = New System.Drawing.Point(92, 20)
        Me.txtAllegato.Name = "txtAllegato"
        Me.txtAllegato.Size = New System.Drawing.Size(480, 20)
        Me.txtAllegato.TabIndex = 0
        '
        'btnCercaFile
        '
        Me.btnCercaFile.Location = New System.Drawing.Point(578, 18)
        Me.btnCercaFile.Name = "btnCercaFile"
        Me.btnCercaFile.Size = New System.Drawing.Size(30, 23)
        Me.btnCercaFile.TabIndex = 1
        Me.btnCercaFile.Text = "..."
        '
        'chkCancellaSorgenteAllegati
        '
        Me.chkCancellaSorgenteAllegati.Location = New System.Drawing.Point(92, 46)
        Me.chkCancellaSorgenteAllegati.Name = "chkCancellaSorgenteAllegati"
        Me.chkCancellaSorgenteAllegati.Size = New System.Drawing.Size(300, 18)
        Me.chkCancellaSorgenteAllegati.TabIndex = 2
        Me.chkCancellaSorgenteAllegati.Text = "Cancella il documento dopo l'accodamento"
        '
        'lblCopertina
        '
        Me.lblCopertina.Location = New System.Drawing.Point(8, 74)
        Me.lblCopertina.Name = "lblCopertina"
        Me.lblCopertina.Size = New System.Drawing.Size(80, 16)
        Me.lblCopertina.Text = "Copertina"
        '
        'txtCopertina
        '
        Me.txtCopertina.Location = New System.Drawing.Point(92, 72)
        Me.txtCopertina.Name = "txtCopertina"
        Me.txtCopertina.Size = New System.Drawing.Size(516, 20)
        Me.txtCopertina.TabIndex = 3
        '
        'lblOggetto
        '
        Me.lblOggetto.Location = New System.Drawing.Point(8, 100)
        Me.lblOggetto.Name = "lblOggetto"
        Me.lblOggetto.Size = New System.Drawing.Size(80, 16)
        Me.lblOggetto.Text = "Oggetto"
        '
        'txtOggetto
        '
        Me.txtOggetto.Location = New System.Drawing.Point(92, 98)
        Me.txtOggetto.Name = "txtOggetto"
        Me.txtOggetto.Size = New System.Drawing.Size(516, 20)
        Me.txtOggetto.TabIndex = 4
        '
        'lblNota
        '
        Me.lblNota.Location = New System.Drawing.Point(8, 126)
        Me.lblNota.Name = "lblNota"
        Me.lblNota.Size = New System.Drawing.Size(80, 16)
        Me.lblNota.Text = "Nota"
        '
        'txtNota
        '
        Me.txtNota.Location = New System.Drawing.Point(92, 124)
        Me.txtNota.Multiline = True
        Me.txtNota.Name = "txtNota"
        Me.txtNota.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtNota.Size = New System.Drawing.Size(516, 100)
        Me.txtNota.TabIndex = 5
        '
        'btnInvia
        '
        Me.btnInvia.Location = New System.Drawing.Point(440, 458)
        Me.btnInvia.Name = "btnInvia"
        Me.btnInvia.Size = New System.Drawing.Size(90, 23)
        Me.btnInvia.TabIndex = 3
        Me.btnInvia.Text = "Invia"
        '
        'btnChiudi
        '
        Me.btnChiudi.Location = New System.Drawing.Point(534, 458)
        Me.btnChiudi.Name = "btnChiudi"
        Me.btnChiudi.Size = New System.Drawing.Size(90, 23)
        Me.btnChiudi.TabIndex = 4
        Me.btnChiudi.Text = "Chiudi"
        '
        'CompilazioneFaxForm
        '
        Me.ClientSize = New System.Drawing.Size(632, 514)
        Me.Controls.Add(Me.grpSelezioneServer)
        Me.Controls.Add(Me.grbDestinatari)
        Me.Controls.Add(Me.grbFax)
        Me.Controls.Add(Me.btnInvia)
        Me.Controls.Add(Me.btnChiudi)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.Name = "CompilazioneFaxForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Invio fax"
        Me.grpSelezioneServer.ResumeLayout(False)
        Me.grbDestinatari.ResumeLayout(False)
        Me.grbFax.ResumeLayout(False)
        Me.grbFax.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
