' Shared state for the mail and fax features: the compose and recipient-selection form instances,
' three database objects, the on-screen and database names of the customer and supplier views, the
' detail-record labels and search contexts for email and fax, and a helper that strips a fax
' number to digits. Everything is Shared, so all code reads and replaces the same values.
Imports Vellelio.Utilities
Imports SelveLia.DB
Imports System.Drawing
Imports System.Windows.Forms

Public Class Globale

    Public Shared frmCompilazioneMail As CompilazioneMailForm
    Public Shared frmSelezioneDestinatariMail As SelezioneDestinatariMailForm
    Public Shared frmCompilazioneFax As CompilazioneFaxForm
    Public Shared frmSelezioneDestinatariFax As SelezioneDestinatariFaxForm

    ''' <summary>
    ''' Not created here, unlike the two below, so it stays Nothing until something assigns it.
    ''' </summary>
    Public Shared dbSpool As AdDBSelveLia
    Public Shared dbSystemPerQuerySuCommerce As New AdDBSelveLia
    Public Shared dbSystem As New AdDBSelveLia

    Public Shared tipoRubricaAttuale As InterfacciaMailFaxClass.TipoRubricaEnum = InterfacciaMailFaxClass.TipoRubricaEnum.Nessuno
    Public Shared clientiNomeTabellaAVideo As String = "Clienti"
    Public Shared clientiNomeTabellaDB As String = "vwClientiEContattiJoinDettaglioJoinDettaglioTipoRecord"
    Public Shared fornitoriNomeTabellaAVideo As String = "Fornitori"
    Public Shared fornitoriNomeTabellaDB As String = "vwFornitoriEContattiJoinDettaglioJoinDettaglioTipoRecord"

    Public Shared dettaglioTipoRecordIndirizzoMail As String = "Indirizzo email"
    Public Shared contestoSearchMail As String = "MailInvio"

    Public Shared dettaglioTipoRecordNumeroFax As String = "Numero fax"
    Public Shared contestoSearchFax As String = "FaxInvio"

    Public Shared requiredFieldBackColor As Color = Color.PaleGreen
    Public Shared tempPath As String = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData)

    Public Shared dstInterfacciaMailFax As InterfacciaMailFaxDataset

    ''' <summary>
    ''' Keeps only characters Char.IsDigit accepts, so "+39 (02) 123-45" becomes "390212345"; empty
    ''' input returns "" and Nothing throws.
    ''' </summary>
    Public Shared Function SpurgaNumeroFax(ByVal numero As String) As String
        Dim spurgato As String = ""
        For t As Integer = 0 To numero.ToCharArray().Length() - 1
            If Char.IsDigit(numero(t)) Then spurgato = spurgato & numero(t)
        Next
        Return spurgato
    End Function

End Class
