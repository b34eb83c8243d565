Imports System.Drawing.Printing
Imports Vellelio.MailFax

Public Class Globale

    Public Shared db As SelveLia.DB.AdDBSelveLia
    ''' <summary>
    ''' dbSpool is created when the type is first used. db stays Nothing until something assigns it.
    ''' </summary>
    Public Shared dbSpool As New SelveLia.DB.AdDBSelveLia
    Public Shared popupOccupato As Boolean = False

    ''' <summary>
    ''' Indica il tempo minimo necessario tra due pulsazioni in millisecondi
    ''' </summary>
    Public Shared PulsazioniIntervalloMillisecondi As Integer = -1

    ''' <summary>
    ''' Indica quante pulsazioni occorrono per far comparire il popup
    ''' </summary>
    Public Shared PopUpPulsazioni As Integer = -1

    Friend Shared popUpPulsazioniConta As Integer
    Public Shared queryVellelioSpool As Data.FdQuery

    '----------------
    Public Shared VellelioFaxMailHeader As String = "[[<<"
    Public Shared VellelioFaxMailTrailer As String = ">>]]"

    ''' <summary>
    ''' The fax ID markers are the same strings as the mail/fax markers.
    ''' </summary>
    Public Shared VellelioFaxIDHeader As String = "[[<<"
    Public Shared VellelioFaxIDTrailer As String = ">>]]"

    Public Shared directoryAllegatiMailFax As String = "C:\VellelioMailFaxAllegati"

    ''' <summary>
    ''' A relative path, unlike directoryAllegatiMailFax, which is absolute.
    ''' </summary>
    Public Shared directoryTempInvioMailAllegato As String = "Vellelio\TempInvioMailAllegato"

    Public Shared dstInterfacciaMailFax As New InterfacciaMailFaxDataset
    '----------------

    Private Shared faxInizializzato As Boolean = False

    Public Shared NomeServer As String

    ''' <summary>
    ''' Indica il server fax predefinito, ovvero a cui si fanno
    ''' le connessioni per stampare nell'apposito nodo del tree-view
    ''' </summary>
    Private Shared faxDefaultServer As String = ""

    Private Shared faxDefaultServerTipo As AccodamentoClass.FaxServerTipoEnum

End Class
