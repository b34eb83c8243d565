' Enumerations of configuration choices sit nested inside the Enums class: user roles, replication
' publication type, synchronization direction, database authentication mode, touch screen use and
' form style. Most values carry an Italian display label through the System.ComponentModel
' Description attribute, which this import brings in.
Imports System.ComponentModel

Namespace Configuration

Public Class Enums

#Region " Personalita "
  ''' <summary>
  ''' No values are given explicitly, so members number from 0 in declaration order, e.g.
  ''' Amministratore 0, Utente 5, Sistema 14; inserting or reordering members would change any
  ''' number already saved.
  ''' </summary>
  Public Enum PersonalitaEnum
    Amministratore
    ProgrammatoreEsperto
    Programmatore
    ResponsabileEDP

    UtenteEsperto
    Utente
    UtenteRDPEsperto
    UtenteRDP

    AgenteEsperto
    Agente
    Cliente
    Fornitore

    OspiteEsperto
    Ospite
    Sistema
  End Enum
#End Region

#Region " Tipo di pubblicazione "
  Public Enum TipoDiPubblicazioneEnum
    <Description("Snapshot")> [Snapshot]
    <Description("Transazionale")> [Transazionale]
    <Description("Transazionale aggiornabile dal sottoscrittore")> [TransazionaleAggiornabile]
    <Description("Merge")> [Merge]
  End Enum
#End Region

#Region " Direzione di sincronizzazione "
  Public Enum DirezioneDiSincronizzazioneEnum
    ''' <summary>
    ''' Being first, NonUsata is 0, the default of an unassigned variable of this type.
    ''' </summary>
    <Description("Non usata")> [NonUsata]
    <Description("Bidirezionale")> [Bidirezionale]
    <Description("Solo download sul sottoscrittore (consenti modifiche)")> [SoloDownloadConModifiche]
    <Description("Solo download sul sottoscrittore (non consentire modifiche)")> [SoloDownloadSenzaModifiche]
  End Enum
#End Region

#Region "Authentication Type"
  Public Enum AuthenticationTypeEnum
    <Description("Autenticazione integrata di Windows")> [WindowsAuthentication]
    <Description("Autenticazione SQLServer")> [SQLServerAuthentication]
  End Enum
#End Region

#Region " TouchScreenMode "
  Public Enum TouchScreenModeEnum
    ''' <summary>
    ''' Enabled is 0, so an unassigned TouchScreenModeEnum means the touch screen is always used.
    ''' </summary>
    <Description("Usa sempre il touch screen")> [Enabled]
    <Description("Non usare mai il touch screen")> [Disabled]
    <Description("Chiedi ad ogni avvio di programma")> [On_Demand]
  End Enum
#End Region

#Region " Video forms "
  Public Enum VideoFormsStyleEnum
    <Description("Video forms stile XP")> [XP]
    <Description("Video forms Windows classico")> [Classic]
  End Enum
#End Region

End Class

End Namespace
