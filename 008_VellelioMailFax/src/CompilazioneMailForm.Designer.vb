Partial Class CompilazioneMailForm
    Inherits Vellelio.UI.FdExtensionBaseForm

    Friend WithEvents lblSMTPPassword As Vellelio.UI.FdLabelExt
    Friend WithEvents lblSMTPNomeServer As Vellelio.UI.FdLabelExt
    Friend WithEvents lblSMTPTipoAutenticazione As Vellelio.UI.FdLabelExt
    Friend WithEvents lblSMTPUtente As Vellelio.UI.FdLabelExt
    Friend WithEvents lsvAllegati As System.Windows.Forms.ListView
    Friend WithEvents chkCancellaSorgenteAllegati As Vellelio.UI.FdCheckBoxExt
    Friend WithEvents cmbServer As System.Windows.Forms.ComboBox
    Public WithEvents txtMailMittente As Vellelio.UI.FdTextBoxExt
    Friend WithEvents txtMailPassword As Vellelio.UI.FdTextBoxExt
    Friend WithEvents txtMailUtente As Vellelio.UI.FdTextBoxExt
    Friend WithEvents txtMailAutenticazioneTipo As Vellelio.UI.FdTextBoxExt
    Friend WithEvents txtMailServerNome As Vellelio.UI.FdTextBoxExt
    Friend WithEvents chkChiusuraManuale As Vellelio.UI.FdCheckBoxExt
    Friend WithEvents grbDestinatari As Vellelio.UI.FdGroupBoxExt
    Friend WithEvents grpSchedulazione As Vellelio.UI.FdGroupBoxExt
    Friend WithEvents grpPopup As Vellelio.UI.FdGroupBoxExt
    Friend WithEvents grpInvioInDifferita As Vellelio.UI.FdGroupBoxExt
    Friend WithEvents grpInvioDiretto As Vellelio.UI.FdGroupBoxExt
    Friend WithEvents grpSelezioneServer As Vellelio.UI.FdGroupBoxExt
    Friend WithEvents btnCaricaTestoDaFile As Vellelio.UI.FdButtonExt
    Friend WithEvents grbAllegati As Vellelio.UI.FdGroupBoxExt
    Friend WithEvents grbAllegatiEDestinatariDaExcel As Vellelio.UI.FdGroupBoxExt
    Friend WithEvents lsvAllegatiEDestinatariDaExcel As System.Windows.Forms.ListView
    Friend WithEvents btnSceltaDestinatariEAllegatiDaExcel As Vellelio.UI.FdButtonExt
    Friend WithEvents grbImpostazioneDestinatariEAllegati As Vellelio.UI.FdGroupBoxExt
    Friend WithEvents pnlRight As System.Windows.Forms.Panel
    Friend WithEvents pnlMain As System.Windows.Forms.Panel
    Friend WithEvents pnlBottom As System.Windows.Forms.Panel
    Friend WithEvents splSeparatoreOrizzontale As System.Windows.Forms.Splitter
    Friend WithEvents lblRigaRossa As Vellelio.UI.FdLabelExt
    Friend WithEvents lblTestoNota As Vellelio.UI.FdLabelExt
    Friend WithEvents txtCostanteIndirizzoMail As Vellelio.UI.FdTextBoxExt
    Friend WithEvents btnInserisciCostante As Vellelio.UI.FdButtonExt
End Class
